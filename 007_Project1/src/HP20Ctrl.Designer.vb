Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class HP20Ctrl
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents U2GPIBAX As AxU2GPIBAXLib.AxU2GPIBAX
    Public WithEvents ComdExit As System.Windows.Forms.Button
    Public WithEvents ComdOutStart As System.Windows.Forms.Button
    Public WithEvents ComdInit As System.Windows.Forms.Button
    Public WithEvents TextMachineGpAdrs As System.Windows.Forms.TextBox
    Public WithEvents TextMyGpAdrs As System.Windows.Forms.TextBox
    Public WithEvents CBOutWave As System.Windows.Forms.ComboBox
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents _Label4_1 As System.Windows.Forms.Label
    Public WithEvents _Label4_0 As System.Windows.Forms.Label
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents IDS_STATUS As System.Windows.Forms.Label
    Public WithEvents LabParam9 As System.Windows.Forms.Label
    Public WithEvents LabParam8 As System.Windows.Forms.Label
    Public WithEvents LabParam6 As System.Windows.Forms.Label
    Public WithEvents LabParam5 As System.Windows.Forms.Label
    Public WithEvents LabParam3 As System.Windows.Forms.Label
    Public WithEvents LabParam2 As System.Windows.Forms.Label
    Public WithEvents LabParam7 As System.Windows.Forms.Label
    Public WithEvents LabParam4 As System.Windows.Forms.Label
    Public WithEvents LabParam1 As System.Windows.Forms.Label
    Public WithEvents LabOutWaveType As System.Windows.Forms.Label
    Public WithEvents LabOutParam As System.Windows.Forms.Label
    Public WithEvents Label4 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    'ノート: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないで下さい。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(HP20Ctrl))
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.U2GPIBAX = New AxU2GPIBAXLib.AxU2GPIBAX
        Me.ComdExit = New System.Windows.Forms.Button
        Me.ComdOutStart = New System.Windows.Forms.Button
        Me.ComdInit = New System.Windows.Forms.Button
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.TextMachineGpAdrs = New System.Windows.Forms.TextBox
        Me.TextMyGpAdrs = New System.Windows.Forms.TextBox
        Me.CBOutWave = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me._Label4_1 = New System.Windows.Forms.Label
        Me._Label4_0 = New System.Windows.Forms.Label
        Me.IDS_STATUS = New System.Windows.Forms.Label
        Me.LabParam9 = New System.Windows.Forms.Label
        Me.LabParam8 = New System.Windows.Forms.Label
        Me.LabParam6 = New System.Windows.Forms.Label
        Me.LabParam5 = New System.Windows.Forms.Label
        Me.LabParam3 = New System.Windows.Forms.Label
        Me.LabParam2 = New System.Windows.Forms.Label
        Me.LabParam7 = New System.Windows.Forms.Label
        Me.LabParam4 = New System.Windows.Forms.Label
        Me.LabParam1 = New System.Windows.Forms.Label
        Me.LabOutWaveType = New System.Windows.Forms.Label
        Me.LabOutParam = New System.Windows.Forms.Label
        Me.Label4 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Frame2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.Active = True
        CType(Me.U2GPIBAX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Text = "【HP331120A出力波形制御】"
        Me.ClientSize = New System.Drawing.Size(434, 368)
        Me.Location = New System.Drawing.Point(148, 113)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ControlBox = True
        Me.Enabled = True
        Me.KeyPreview = False
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HelpButton = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Name = "HP20Ctrl"
        '
        'U2GPIBAX
        '
        Me.U2GPIBAX.OcxState = CType(resources.GetObject("U2GPIBAX.OcxState"), System.Windows.Forms.AxHost.State)
        Me.U2GPIBAX.Size = New System.Drawing.Size(89, 65)
        Me.U2GPIBAX.Location = New System.Drawing.Point(280, 32)
        Me.U2GPIBAX.TabIndex = 21
        Me.U2GPIBAX.Visible = False
        Me.U2GPIBAX.Name = "U2GPIBAX"
        '
        'ComdExit
        '
        Me.ComdExit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CancelButton = Me.ComdExit
        Me.ComdExit.Text = "終  了"
        Me.ComdExit.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComdExit.Size = New System.Drawing.Size(97, 25)
        Me.ComdExit.Location = New System.Drawing.Point(296, 336)
        Me.ComdExit.TabIndex = 7
        Me.ComdExit.BackColor = System.Drawing.SystemColors.Control
        Me.ComdExit.CausesValidation = True
        Me.ComdExit.Enabled = True
        Me.ComdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ComdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComdExit.TabStop = True
        Me.ComdExit.Name = "ComdExit"
        '
        'ComdOutStart
        '
        Me.ComdOutStart.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ComdOutStart.Text = "波形出力"
        Me.ComdOutStart.Enabled = False
        Me.ComdOutStart.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComdOutStart.Size = New System.Drawing.Size(97, 25)
        Me.ComdOutStart.Location = New System.Drawing.Point(168, 336)
        Me.ComdOutStart.TabIndex = 6
        Me.ComdOutStart.BackColor = System.Drawing.SystemColors.Control
        Me.ComdOutStart.CausesValidation = True
        Me.ComdOutStart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ComdOutStart.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComdOutStart.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComdOutStart.TabStop = True
        Me.ComdOutStart.Name = "ComdOutStart"
        '
        'ComdInit
        '
        Me.ComdInit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ComdInit.Text = "GPIB初期化"
        Me.AcceptButton = Me.ComdInit
        Me.ComdInit.Enabled = False
        Me.ComdInit.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComdInit.Size = New System.Drawing.Size(97, 25)
        Me.ComdInit.Location = New System.Drawing.Point(40, 336)
        Me.ComdInit.TabIndex = 5
        Me.ComdInit.BackColor = System.Drawing.SystemColors.Control
        Me.ComdInit.CausesValidation = True
        Me.ComdInit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ComdInit.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComdInit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComdInit.TabStop = True
        Me.ComdInit.Name = "ComdInit"
        '
        'Frame2
        '
        Me.Frame2.Text = "制御ﾊﾟﾗﾒｰﾀ設定"
        Me.Frame2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame2.Size = New System.Drawing.Size(193, 119)
        Me.Frame2.Location = New System.Drawing.Point(8, 8)
        Me.Frame2.TabIndex = 0
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Enabled = True
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Visible = True
        Me.Frame2.Name = "Frame2"
        '
        'TextMachineGpAdrs
        '
        Me.TextMachineGpAdrs.AutoSize = False
        Me.TextMachineGpAdrs.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextMachineGpAdrs.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextMachineGpAdrs.Size = New System.Drawing.Size(63, 21)
        Me.TextMachineGpAdrs.Location = New System.Drawing.Point(120, 48)
        Me.TextMachineGpAdrs.TabIndex = 9
        Me.TextMachineGpAdrs.AcceptsReturn = True
        Me.TextMachineGpAdrs.BackColor = System.Drawing.SystemColors.Window
        Me.TextMachineGpAdrs.CausesValidation = True
        Me.TextMachineGpAdrs.Enabled = True
        Me.TextMachineGpAdrs.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextMachineGpAdrs.HideSelection = True
        Me.TextMachineGpAdrs.ReadOnly = False
        Me.TextMachineGpAdrs.MaxLength = 0
        Me.TextMachineGpAdrs.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextMachineGpAdrs.MultiLine = False
        Me.TextMachineGpAdrs.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextMachineGpAdrs.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.TextMachineGpAdrs.TabStop = True
        Me.TextMachineGpAdrs.Visible = True
        Me.TextMachineGpAdrs.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TextMachineGpAdrs.Name = "TextMachineGpAdrs"
        '
        'TextMyGpAdrs
        '
        Me.TextMyGpAdrs.AutoSize = False
        Me.TextMyGpAdrs.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextMyGpAdrs.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextMyGpAdrs.Size = New System.Drawing.Size(63, 21)
        Me.TextMyGpAdrs.Location = New System.Drawing.Point(120, 20)
        Me.TextMyGpAdrs.TabIndex = 8
        Me.TextMyGpAdrs.AcceptsReturn = True
        Me.TextMyGpAdrs.BackColor = System.Drawing.SystemColors.Window
        Me.TextMyGpAdrs.CausesValidation = True
        Me.TextMyGpAdrs.Enabled = True
        Me.TextMyGpAdrs.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextMyGpAdrs.HideSelection = True
        Me.TextMyGpAdrs.ReadOnly = False
        Me.TextMyGpAdrs.MaxLength = 0
        Me.TextMyGpAdrs.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextMyGpAdrs.MultiLine = False
        Me.TextMyGpAdrs.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextMyGpAdrs.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.TextMyGpAdrs.TabStop = True
        Me.TextMyGpAdrs.Visible = True
        Me.TextMyGpAdrs.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TextMyGpAdrs.Name = "TextMyGpAdrs"
        '
        'CBOutWave
        '
        Me.CBOutWave.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CBOutWave.Size = New System.Drawing.Size(109, 20)
        Me.CBOutWave.Location = New System.Drawing.Point(76, 76)
        Me.CBOutWave.TabIndex = 4
        Me.CBOutWave.TabStop = False
        Me.CBOutWave.Text = "FSK波形"
        Me.CBOutWave.BackColor = System.Drawing.SystemColors.Window
        Me.CBOutWave.CausesValidation = True
        Me.CBOutWave.Enabled = True
        Me.CBOutWave.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CBOutWave.IntegralHeight = True
        Me.CBOutWave.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBOutWave.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBOutWave.Sorted = False
        Me.CBOutWave.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.CBOutWave.Visible = True
        Me.CBOutWave.Name = "CBOutWave"
        '
        'Label5
        '
        Me.Label5.Text = "出力波形"
        Me.Label5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Size = New System.Drawing.Size(67, 19)
        Me.Label5.Location = New System.Drawing.Point(8, 78)
        Me.Label5.TabIndex = 3
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Enabled = True
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.UseMnemonic = True
        Me.Label5.Visible = True
        Me.Label5.AutoSize = False
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label5.Name = "Label5"
        '
        '_Label4_1
        '
        Me._Label4_1.Text = "計測器GPIBｱﾄﾞﾚｽ"
        Me._Label4_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label4_1.Size = New System.Drawing.Size(107, 17)
        Me._Label4_1.Location = New System.Drawing.Point(8, 50)
        Me._Label4_1.TabIndex = 2
        Me._Label4_1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me._Label4_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label4_1.Enabled = True
        Me._Label4_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label4_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label4_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label4_1.UseMnemonic = True
        Me._Label4_1.Visible = True
        Me._Label4_1.AutoSize = False
        Me._Label4_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me._Label4_1.Name = "_Label4_1"
        '
        '_Label4_0
        '
        Me._Label4_0.Text = "USB-GPIBｱﾄﾞﾚｽ"
        Me._Label4_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label4_0.Size = New System.Drawing.Size(101, 17)
        Me._Label4_0.Location = New System.Drawing.Point(8, 22)
        Me._Label4_0.TabIndex = 1
        Me._Label4_0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me._Label4_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label4_0.Enabled = True
        Me._Label4_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label4_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label4_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label4_0.UseMnemonic = True
        Me._Label4_0.Visible = True
        Me._Label4_0.AutoSize = False
        Me._Label4_0.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me._Label4_0.Name = "_Label4_0"
        '
        'IDS_STATUS
        '
        Me.IDS_STATUS.Size = New System.Drawing.Size(401, 17)
        Me.IDS_STATUS.Location = New System.Drawing.Point(16, 312)
        Me.IDS_STATUS.TabIndex = 22
        Me.IDS_STATUS.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.IDS_STATUS.BackColor = System.Drawing.SystemColors.Control
        Me.IDS_STATUS.Enabled = True
        Me.IDS_STATUS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IDS_STATUS.Cursor = System.Windows.Forms.Cursors.Default
        Me.IDS_STATUS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IDS_STATUS.UseMnemonic = True
        Me.IDS_STATUS.Visible = True
        Me.IDS_STATUS.AutoSize = False
        Me.IDS_STATUS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.IDS_STATUS.Name = "IDS_STATUS"
        '
        'LabParam9
        '
        Me.LabParam9.BackColor = System.Drawing.SystemColors.ControlText
        Me.LabParam9.Text = "100 Hz"
        Me.LabParam9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabParam9.ForeColor = System.Drawing.Color.Red
        Me.LabParam9.Size = New System.Drawing.Size(46, 16)
        Me.LabParam9.Location = New System.Drawing.Point(140, 268)
        Me.LabParam9.TabIndex = 20
        Me.LabParam9.Visible = False
        Me.LabParam9.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabParam9.Enabled = True
        Me.LabParam9.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabParam9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabParam9.UseMnemonic = True
        Me.LabParam9.AutoSize = True
        Me.LabParam9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LabParam9.Name = "LabParam9"
        '
        'LabParam8
        '
        Me.LabParam8.BackColor = System.Drawing.SystemColors.ControlText
        Me.LabParam8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabParam8.ForeColor = System.Drawing.Color.Red
        Me.LabParam8.Size = New System.Drawing.Size(269, 27)
        Me.LabParam8.Location = New System.Drawing.Point(138, 262)
        Me.LabParam8.TabIndex = 19
        Me.LabParam8.Visible = False
        Me.LabParam8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabParam8.Enabled = True
        Me.LabParam8.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabParam8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabParam8.UseMnemonic = True
        Me.LabParam8.AutoSize = False
        Me.LabParam8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LabParam8.Name = "LabParam8"
        '
        'LabParam6
        '
        Me.LabParam6.BackColor = System.Drawing.SystemColors.ControlText
        Me.LabParam6.Text = "500 Hz"
        Me.LabParam6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabParam6.ForeColor = System.Drawing.Color.Red
        Me.LabParam6.Size = New System.Drawing.Size(46, 16)
        Me.LabParam6.Location = New System.Drawing.Point(140, 228)
        Me.LabParam6.TabIndex = 18
        Me.LabParam6.Visible = False
        Me.LabParam6.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabParam6.Enabled = True
        Me.LabParam6.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabParam6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabParam6.UseMnemonic = True
        Me.LabParam6.AutoSize = True
        Me.LabParam6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LabParam6.Name = "LabParam6"
        '
        'LabParam5
        '
        Me.LabParam5.BackColor = System.Drawing.SystemColors.ControlText
        Me.LabParam5.Text = "Label12"
        Me.LabParam5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabParam5.Size = New System.Drawing.Size(269, 27)
        Me.LabParam5.Location = New System.Drawing.Point(138, 222)
        Me.LabParam5.TabIndex = 17
        Me.LabParam5.Visible = False
        Me.LabParam5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabParam5.Enabled = True
        Me.LabParam5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabParam5.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabParam5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabParam5.UseMnemonic = True
        Me.LabParam5.AutoSize = False
        Me.LabParam5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LabParam5.Name = "LabParam5"
        '
        'LabParam3
        '
        Me.LabParam3.BackColor = System.Drawing.SystemColors.ControlText
        Me.LabParam3.Text = "正弦波      20000 Hz        4 VPP"
        Me.LabParam3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabParam3.ForeColor = System.Drawing.Color.Red
        Me.LabParam3.Size = New System.Drawing.Size(253, 16)
        Me.LabParam3.Location = New System.Drawing.Point(140, 188)
        Me.LabParam3.TabIndex = 16
        Me.LabParam3.Visible = False
        Me.LabParam3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabParam3.Enabled = True
        Me.LabParam3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabParam3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabParam3.UseMnemonic = True
        Me.LabParam3.AutoSize = True
        Me.LabParam3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LabParam3.Name = "LabParam3"
        '
        'LabParam2
        '
        Me.LabParam2.BackColor = System.Drawing.SystemColors.ControlText
        Me.LabParam2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabParam2.ForeColor = System.Drawing.Color.Red
        Me.LabParam2.Size = New System.Drawing.Size(269, 27)
        Me.LabParam2.Location = New System.Drawing.Point(138, 182)
        Me.LabParam2.TabIndex = 15
        Me.LabParam2.Visible = False
        Me.LabParam2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabParam2.Enabled = True
        Me.LabParam2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabParam2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabParam2.UseMnemonic = True
        Me.LabParam2.AutoSize = False
        Me.LabParam2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LabParam2.Name = "LabParam2"
        '
        'LabParam7
        '
        Me.LabParam7.Text = "ｼﾌﾄ周波数"
        Me.LabParam7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabParam7.ForeColor = System.Drawing.Color.FromARGB(CType(0, Byte), CType(0, Byte), CType(192, Byte))
        Me.LabParam7.Size = New System.Drawing.Size(93, 21)
        Me.LabParam7.Location = New System.Drawing.Point(38, 268)
        Me.LabParam7.TabIndex = 14
        Me.LabParam7.Visible = False
        Me.LabParam7.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabParam7.BackColor = System.Drawing.SystemColors.Control
        Me.LabParam7.Enabled = True
        Me.LabParam7.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabParam7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabParam7.UseMnemonic = True
        Me.LabParam7.AutoSize = False
        Me.LabParam7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LabParam7.Name = "LabParam7"
        '
        'LabParam4
        '
        Me.LabParam4.Text = "ﾎｯﾌﾟ周波数"
        Me.LabParam4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabParam4.ForeColor = System.Drawing.Color.FromARGB(CType(0, Byte), CType(0, Byte), CType(192, Byte))
        Me.LabParam4.Size = New System.Drawing.Size(91, 21)
        Me.LabParam4.Location = New System.Drawing.Point(38, 228)
        Me.LabParam4.TabIndex = 13
        Me.LabParam4.Visible = False
        Me.LabParam4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabParam4.BackColor = System.Drawing.SystemColors.Control
        Me.LabParam4.Enabled = True
        Me.LabParam4.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabParam4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabParam4.UseMnemonic = True
        Me.LabParam4.AutoSize = False
        Me.LabParam4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LabParam4.Name = "LabParam4"
        '
        'LabParam1
        '
        Me.LabParam1.Text = "搬送波"
        Me.LabParam1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabParam1.ForeColor = System.Drawing.Color.FromARGB(CType(0, Byte), CType(0, Byte), CType(192, Byte))
        Me.LabParam1.Size = New System.Drawing.Size(83, 19)
        Me.LabParam1.Location = New System.Drawing.Point(38, 188)
        Me.LabParam1.TabIndex = 12
        Me.LabParam1.Visible = False
        Me.LabParam1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabParam1.BackColor = System.Drawing.SystemColors.Control
        Me.LabParam1.Enabled = True
        Me.LabParam1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabParam1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabParam1.UseMnemonic = True
        Me.LabParam1.AutoSize = False
        Me.LabParam1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LabParam1.Name = "LabParam1"
        '
        'LabOutWaveType
        '
        Me.LabOutWaveType.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LabOutWaveType.Text = "FSK波形出力中"
        Me.LabOutWaveType.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabOutWaveType.ForeColor = System.Drawing.Color.FromARGB(CType(0, Byte), CType(0, Byte), CType(192, Byte))
        Me.LabOutWaveType.Size = New System.Drawing.Size(129, 19)
        Me.LabOutWaveType.Location = New System.Drawing.Point(148, 148)
        Me.LabOutWaveType.TabIndex = 11
        Me.LabOutWaveType.Visible = False
        Me.LabOutWaveType.BackColor = System.Drawing.SystemColors.Control
        Me.LabOutWaveType.Enabled = True
        Me.LabOutWaveType.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabOutWaveType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabOutWaveType.UseMnemonic = True
        Me.LabOutWaveType.AutoSize = True
        Me.LabOutWaveType.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LabOutWaveType.Name = "LabOutWaveType"
        '
        'LabOutParam
        '
        Me.LabOutParam.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabOutParam.ForeColor = System.Drawing.Color.Red
        Me.LabOutParam.Size = New System.Drawing.Size(401, 129)
        Me.LabOutParam.Location = New System.Drawing.Point(16, 172)
        Me.LabOutParam.TabIndex = 10
        Me.LabOutParam.Visible = False
        Me.LabOutParam.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabOutParam.BackColor = System.Drawing.SystemColors.Control
        Me.LabOutParam.Enabled = True
        Me.LabOutParam.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabOutParam.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabOutParam.UseMnemonic = True
        Me.LabOutParam.AutoSize = False
        Me.LabOutParam.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabOutParam.Name = "LabOutParam"
        '
        'HP20Ctrl
        '
        Me.Controls.Add(U2GPIBAX)
        Me.Controls.Add(ComdExit)
        Me.Controls.Add(ComdOutStart)
        Me.Controls.Add(ComdInit)
        Me.Controls.Add(Frame2)
        Me.Controls.Add(IDS_STATUS)
        Me.Controls.Add(LabParam9)
        Me.Controls.Add(LabParam8)
        Me.Controls.Add(LabParam6)
        Me.Controls.Add(LabParam5)
        Me.Controls.Add(LabParam3)
        Me.Controls.Add(LabParam2)
        Me.Controls.Add(LabParam7)
        Me.Controls.Add(LabParam4)
        Me.Controls.Add(LabParam1)
        Me.Controls.Add(LabOutWaveType)
        Me.Controls.Add(LabOutParam)
        Frame2.Controls.Add(TextMachineGpAdrs)
        Frame2.Controls.Add(TextMyGpAdrs)
        Frame2.Controls.Add(CBOutWave)
        Frame2.Controls.Add(Label5)
        Frame2.Controls.Add(_Label4_1)
        Frame2.Controls.Add(_Label4_0)
        Label4.SetIndex(_Label4_1, CType(1, Short))
        Label4.SetIndex(_Label4_0, CType(0, Short))
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.U2GPIBAX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
#End Region 
End Class
