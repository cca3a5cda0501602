<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents Cancel As System.Windows.Forms.Button
    Public WithEvents Com As System.Windows.Forms.TextBox
    Public WithEvents CH2FREQMONITOR As System.Windows.Forms.TextBox
    Public WithEvents CH2VOLTMONITOR As System.Windows.Forms.TextBox
    Public WithEvents CH2WAVEMONITOR As System.Windows.Forms.TextBox
    Public WithEvents _Label7_5 As System.Windows.Forms.Label
    Public WithEvents _Label7_4 As System.Windows.Forms.Label
    Public WithEvents _Label7_3 As System.Windows.Forms.Label
    Public WithEvents Frame8 As System.Windows.Forms.GroupBox
    Public WithEvents CH2OFF As System.Windows.Forms.Button
    Public WithEvents CH2ON As System.Windows.Forms.Button
    Public WithEvents CH2INVOLT As System.Windows.Forms.TextBox
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Frame7 As System.Windows.Forms.GroupBox
    Public WithEvents CH2INFREQ As System.Windows.Forms.TextBox
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Frame6 As System.Windows.Forms.GroupBox
    Public WithEvents CH2DC As System.Windows.Forms.RadioButton
    Public WithEvents CH2RAMP As System.Windows.Forms.RadioButton
    Public WithEvents CH2PULS As System.Windows.Forms.RadioButton
    Public WithEvents CH2SQU As System.Windows.Forms.RadioButton
    Public WithEvents CH2TRI As System.Windows.Forms.RadioButton
    Public WithEvents CH2SIN As System.Windows.Forms.RadioButton
    Public WithEvents Frame5 As System.Windows.Forms.GroupBox
    Public WithEvents CH1FREQMONITOR As System.Windows.Forms.TextBox
    Public WithEvents CH1VOLTMONITOR As System.Windows.Forms.TextBox
    Public WithEvents CH1WAVEMONITOR As System.Windows.Forms.TextBox
    Public WithEvents _Label7_2 As System.Windows.Forms.Label
    Public WithEvents _Label7_1 As System.Windows.Forms.Label
    Public WithEvents _Label7_0 As System.Windows.Forms.Label
    Public WithEvents Frame4 As System.Windows.Forms.GroupBox
    Public WithEvents CH1OFF As System.Windows.Forms.Button
    Public WithEvents CH1ON As System.Windows.Forms.Button
    Public WithEvents CH1INVOLT As System.Windows.Forms.TextBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents CH1INFREQ As System.Windows.Forms.TextBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents CH1DC As System.Windows.Forms.RadioButton
    Public WithEvents CH1RAMP As System.Windows.Forms.RadioButton
    Public WithEvents CH1PULS As System.Windows.Forms.RadioButton
    Public WithEvents CH1SQU As System.Windows.Forms.RadioButton
    Public WithEvents CH1TRI As System.Windows.Forms.RadioButton
    Public WithEvents CH1SIN As System.Windows.Forms.RadioButton
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents SelfTest As System.Windows.Forms.Button
    Public WithEvents GpibClear As System.Windows.Forms.Button
    Public WithEvents MyGpAddress As System.Windows.Forms.TextBox
    Public WithEvents SG4115GpAddress As System.Windows.Forms.TextBox
    Public WithEvents U2GPIBAX1 As AxU2GPIBAXLib.AxU2GPIBAX
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label7 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Cancel = New System.Windows.Forms.Button
        Me.Com = New System.Windows.Forms.TextBox
        Me.Frame8 = New System.Windows.Forms.GroupBox
        Me.CH2FREQMONITOR = New System.Windows.Forms.TextBox
        Me.CH2VOLTMONITOR = New System.Windows.Forms.TextBox
        Me.CH2WAVEMONITOR = New System.Windows.Forms.TextBox
        Me._Label7_5 = New System.Windows.Forms.Label
        Me._Label7_4 = New System.Windows.Forms.Label
        Me._Label7_3 = New System.Windows.Forms.Label
        Me.CH2OFF = New System.Windows.Forms.Button
        Me.CH2ON = New System.Windows.Forms.Button
        Me.Frame7 = New System.Windows.Forms.GroupBox
        Me.CH2INVOLT = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Frame6 = New System.Windows.Forms.GroupBox
        Me.CH2INFREQ = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Frame5 = New System.Windows.Forms.GroupBox
        Me.CH2DC = New System.Windows.Forms.RadioButton
        Me.CH2RAMP = New System.Windows.Forms.RadioButton
        Me.CH2PULS = New System.Windows.Forms.RadioButton
        Me.CH2SQU = New System.Windows.Forms.RadioButton
        Me.CH2TRI = New System.Windows.Forms.RadioButton
        Me.CH2SIN = New System.Windows.Forms.RadioButton
        Me.Frame4 = New System.Windows.Forms.GroupBox
        Me.CH1FREQMONITOR = New System.Windows.Forms.TextBox
        Me.CH1VOLTMONITOR = New System.Windows.Forms.TextBox
        Me.CH1WAVEMONITOR = New System.Windows.Forms.TextBox
        Me._Label7_2 = New System.Windows.Forms.Label
        Me._Label7_1 = New System.Windows.Forms.Label
        Me._Label7_0 = New System.Windows.Forms.Label
        Me.CH1OFF = New System.Windows.Forms.Button
        Me.CH1ON = New System.Windows.Forms.Button
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.CH1INVOLT = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.CH1INFREQ = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.CH1DC = New System.Windows.Forms.RadioButton
        Me.CH1RAMP = New System.Windows.Forms.RadioButton
        Me.CH1PULS = New System.Windows.Forms.RadioButton
        Me.CH1SQU = New System.Windows.Forms.RadioButton
        Me.CH1TRI = New System.Windows.Forms.RadioButton
        Me.CH1SIN = New System.Windows.Forms.RadioButton
        Me.SelfTest = New System.Windows.Forms.Button
        Me.GpibClear = New System.Windows.Forms.Button
        Me.MyGpAddress = New System.Windows.Forms.TextBox
        Me.SG4115GpAddress = New System.Windows.Forms.TextBox
        Me.U2GPIBAX1 = New AxU2GPIBAXLib.AxU2GPIBAX
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label7 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Frame8.SuspendLayout()
        Me.Frame7.SuspendLayout()
        Me.Frame6.SuspendLayout()
        Me.Frame5.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame1.SuspendLayout()
        CType(Me.U2GPIBAX1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Cancel
        '
        Me.Cancel.BackColor = System.Drawing.SystemColors.Control
        Me.Cancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cancel.Location = New System.Drawing.Point(544, 376)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cancel.Size = New System.Drawing.Size(89, 33)
        Me.Cancel.TabIndex = 20
        Me.Cancel.Text = "終　了"
        Me.Cancel.UseVisualStyleBackColor = False
        '
        'Com
        '
        Me.Com.AcceptsReturn = True
        Me.Com.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.Com.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Com.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Com.Location = New System.Drawing.Point(48, 384)
        Me.Com.MaxLength = 0
        Me.Com.Name = "Com"
        Me.Com.ReadOnly = True
        Me.Com.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Com.Size = New System.Drawing.Size(457, 18)
        Me.Com.TabIndex = 19
        Me.Com.Text = "Text3"
        '
        'Frame8
        '
        Me.Frame8.BackColor = System.Drawing.SystemColors.Control
        Me.Frame8.Controls.Add(Me.CH2FREQMONITOR)
        Me.Frame8.Controls.Add(Me.CH2VOLTMONITOR)
        Me.Frame8.Controls.Add(Me.CH2WAVEMONITOR)
        Me.Frame8.Controls.Add(Me._Label7_5)
        Me.Frame8.Controls.Add(Me._Label7_4)
        Me.Frame8.Controls.Add(Me._Label7_3)
        Me.Frame8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame8.Location = New System.Drawing.Point(360, 272)
        Me.Frame8.Name = "Frame8"
        Me.Frame8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame8.Size = New System.Drawing.Size(273, 89)
        Me.Frame8.TabIndex = 18
        Me.Frame8.TabStop = False
        Me.Frame8.Text = "CH2 モニター"
        '
        'CH2FREQMONITOR
        '
        Me.CH2FREQMONITOR.AcceptsReturn = True
        Me.CH2FREQMONITOR.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.CH2FREQMONITOR.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CH2FREQMONITOR.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CH2FREQMONITOR.Location = New System.Drawing.Point(64, 56)
        Me.CH2FREQMONITOR.MaxLength = 0
        Me.CH2FREQMONITOR.Name = "CH2FREQMONITOR"
        Me.CH2FREQMONITOR.ReadOnly = True
        Me.CH2FREQMONITOR.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CH2FREQMONITOR.Size = New System.Drawing.Size(193, 18)
        Me.CH2FREQMONITOR.TabIndex = 52
        Me.CH2FREQMONITOR.Text = "Text8"
        Me.CH2FREQMONITOR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CH2VOLTMONITOR
        '
        Me.CH2VOLTMONITOR.AcceptsReturn = True
        Me.CH2VOLTMONITOR.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.CH2VOLTMONITOR.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CH2VOLTMONITOR.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CH2VOLTMONITOR.Location = New System.Drawing.Point(176, 24)
        Me.CH2VOLTMONITOR.MaxLength = 0
        Me.CH2VOLTMONITOR.Name = "CH2VOLTMONITOR"
        Me.CH2VOLTMONITOR.ReadOnly = True
        Me.CH2VOLTMONITOR.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CH2VOLTMONITOR.Size = New System.Drawing.Size(81, 18)
        Me.CH2VOLTMONITOR.TabIndex = 51
        Me.CH2VOLTMONITOR.Text = "Text8"
        Me.CH2VOLTMONITOR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CH2WAVEMONITOR
        '
        Me.CH2WAVEMONITOR.AcceptsReturn = True
        Me.CH2WAVEMONITOR.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.CH2WAVEMONITOR.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CH2WAVEMONITOR.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CH2WAVEMONITOR.Location = New System.Drawing.Point(48, 24)
        Me.CH2WAVEMONITOR.MaxLength = 0
        Me.CH2WAVEMONITOR.Name = "CH2WAVEMONITOR"
        Me.CH2WAVEMONITOR.ReadOnly = True
        Me.CH2WAVEMONITOR.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CH2WAVEMONITOR.Size = New System.Drawing.Size(81, 18)
        Me.CH2WAVEMONITOR.TabIndex = 50
        Me.CH2WAVEMONITOR.Text = "Text8"
        Me.CH2WAVEMONITOR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_Label7_5
        '
        Me._Label7_5.BackColor = System.Drawing.SystemColors.Control
        Me._Label7_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label7_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.SetIndex(Me._Label7_5, CType(5, Short))
        Me._Label7_5.Location = New System.Drawing.Point(16, 56)
        Me._Label7_5.Name = "_Label7_5"
        Me._Label7_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label7_5.Size = New System.Drawing.Size(41, 17)
        Me._Label7_5.TabIndex = 46
        Me._Label7_5.Text = "周波数"
        '
        '_Label7_4
        '
        Me._Label7_4.BackColor = System.Drawing.SystemColors.Control
        Me._Label7_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label7_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.SetIndex(Me._Label7_4, CType(4, Short))
        Me._Label7_4.Location = New System.Drawing.Point(136, 24)
        Me._Label7_4.Name = "_Label7_4"
        Me._Label7_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label7_4.Size = New System.Drawing.Size(49, 17)
        Me._Label7_4.TabIndex = 45
        Me._Label7_4.Text = "電圧"
        '
        '_Label7_3
        '
        Me._Label7_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label7_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label7_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.SetIndex(Me._Label7_3, CType(3, Short))
        Me._Label7_3.Location = New System.Drawing.Point(5, 24)
        Me._Label7_3.Name = "_Label7_3"
        Me._Label7_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label7_3.Size = New System.Drawing.Size(41, 17)
        Me._Label7_3.TabIndex = 44
        Me._Label7_3.Text = "波形"
        '
        'CH2OFF
        '
        Me.CH2OFF.BackColor = System.Drawing.SystemColors.Control
        Me.CH2OFF.Cursor = System.Windows.Forms.Cursors.Default
        Me.CH2OFF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CH2OFF.Location = New System.Drawing.Point(576, 216)
        Me.CH2OFF.Name = "CH2OFF"
        Me.CH2OFF.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CH2OFF.Size = New System.Drawing.Size(41, 33)
        Me.CH2OFF.TabIndex = 17
        Me.CH2OFF.Text = "CH２ＯＦＦ"
        Me.CH2OFF.UseVisualStyleBackColor = False
        '
        'CH2ON
        '
        Me.CH2ON.BackColor = System.Drawing.SystemColors.Control
        Me.CH2ON.Cursor = System.Windows.Forms.Cursors.Default
        Me.CH2ON.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CH2ON.Location = New System.Drawing.Point(520, 216)
        Me.CH2ON.Name = "CH2ON"
        Me.CH2ON.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CH2ON.Size = New System.Drawing.Size(41, 33)
        Me.CH2ON.TabIndex = 16
        Me.CH2ON.Text = "CH２ＯＮ"
        Me.CH2ON.UseVisualStyleBackColor = False
        '
        'Frame7
        '
        Me.Frame7.BackColor = System.Drawing.SystemColors.Control
        Me.Frame7.Controls.Add(Me.CH2INVOLT)
        Me.Frame7.Controls.Add(Me.Label6)
        Me.Frame7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame7.Location = New System.Drawing.Point(512, 144)
        Me.Frame7.Name = "Frame7"
        Me.Frame7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame7.Size = New System.Drawing.Size(121, 57)
        Me.Frame7.TabIndex = 15
        Me.Frame7.TabStop = False
        Me.Frame7.Text = "CH2 電圧設定"
        '
        'CH2INVOLT
        '
        Me.CH2INVOLT.AcceptsReturn = True
        Me.CH2INVOLT.BackColor = System.Drawing.SystemColors.Window
        Me.CH2INVOLT.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CH2INVOLT.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CH2INVOLT.Location = New System.Drawing.Point(8, 24)
        Me.CH2INVOLT.MaxLength = 0
        Me.CH2INVOLT.Name = "CH2INVOLT"
        Me.CH2INVOLT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CH2INVOLT.Size = New System.Drawing.Size(81, 18)
        Me.CH2INVOLT.TabIndex = 39
        Me.CH2INVOLT.Text = "Text4"
        Me.CH2INVOLT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(96, 32)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(17, 17)
        Me.Label6.TabIndex = 40
        Me.Label6.Text = "V"
        '
        'Frame6
        '
        Me.Frame6.BackColor = System.Drawing.SystemColors.Control
        Me.Frame6.Controls.Add(Me.CH2INFREQ)
        Me.Frame6.Controls.Add(Me.Label5)
        Me.Frame6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame6.Location = New System.Drawing.Point(512, 72)
        Me.Frame6.Name = "Frame6"
        Me.Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame6.Size = New System.Drawing.Size(121, 57)
        Me.Frame6.TabIndex = 14
        Me.Frame6.TabStop = False
        Me.Frame6.Text = "CH2 周波数設定"
        '
        'CH2INFREQ
        '
        Me.CH2INFREQ.AcceptsReturn = True
        Me.CH2INFREQ.BackColor = System.Drawing.SystemColors.Window
        Me.CH2INFREQ.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CH2INFREQ.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CH2INFREQ.Location = New System.Drawing.Point(8, 24)
        Me.CH2INFREQ.MaxLength = 0
        Me.CH2INFREQ.Name = "CH2INFREQ"
        Me.CH2INFREQ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CH2INFREQ.Size = New System.Drawing.Size(81, 18)
        Me.CH2INFREQ.TabIndex = 37
        Me.CH2INFREQ.Text = "Text4"
        Me.CH2INFREQ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(96, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(17, 17)
        Me.Label5.TabIndex = 38
        Me.Label5.Text = "Hz"
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.SystemColors.Control
        Me.Frame5.Controls.Add(Me.CH2DC)
        Me.Frame5.Controls.Add(Me.CH2RAMP)
        Me.Frame5.Controls.Add(Me.CH2PULS)
        Me.Frame5.Controls.Add(Me.CH2SQU)
        Me.Frame5.Controls.Add(Me.CH2TRI)
        Me.Frame5.Controls.Add(Me.CH2SIN)
        Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame5.Location = New System.Drawing.Point(360, 72)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame5.Size = New System.Drawing.Size(137, 177)
        Me.Frame5.TabIndex = 13
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "CH2 波形設定"
        '
        'CH2DC
        '
        Me.CH2DC.BackColor = System.Drawing.SystemColors.Control
        Me.CH2DC.Cursor = System.Windows.Forms.Cursors.Default
        Me.CH2DC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CH2DC.Location = New System.Drawing.Point(16, 144)
        Me.CH2DC.Name = "CH2DC"
        Me.CH2DC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CH2DC.Size = New System.Drawing.Size(105, 17)
        Me.CH2DC.TabIndex = 32
        Me.CH2DC.TabStop = True
        Me.CH2DC.Text = "直流（DC)"
        Me.CH2DC.UseVisualStyleBackColor = False
        '
        'CH2RAMP
        '
        Me.CH2RAMP.BackColor = System.Drawing.SystemColors.Control
        Me.CH2RAMP.Cursor = System.Windows.Forms.Cursors.Default
        Me.CH2RAMP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CH2RAMP.Location = New System.Drawing.Point(16, 120)
        Me.CH2RAMP.Name = "CH2RAMP"
        Me.CH2RAMP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CH2RAMP.Size = New System.Drawing.Size(105, 17)
        Me.CH2RAMP.TabIndex = 31
        Me.CH2RAMP.TabStop = True
        Me.CH2RAMP.Text = "ランプ波（RAMP)"
        Me.CH2RAMP.UseVisualStyleBackColor = False
        '
        'CH2PULS
        '
        Me.CH2PULS.BackColor = System.Drawing.SystemColors.Control
        Me.CH2PULS.Cursor = System.Windows.Forms.Cursors.Default
        Me.CH2PULS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CH2PULS.Location = New System.Drawing.Point(16, 96)
        Me.CH2PULS.Name = "CH2PULS"
        Me.CH2PULS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CH2PULS.Size = New System.Drawing.Size(105, 17)
        Me.CH2PULS.TabIndex = 30
        Me.CH2PULS.TabStop = True
        Me.CH2PULS.Text = "パルス波（PULS)"
        Me.CH2PULS.UseVisualStyleBackColor = False
        '
        'CH2SQU
        '
        Me.CH2SQU.BackColor = System.Drawing.SystemColors.Control
        Me.CH2SQU.Cursor = System.Windows.Forms.Cursors.Default
        Me.CH2SQU.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CH2SQU.Location = New System.Drawing.Point(16, 72)
        Me.CH2SQU.Name = "CH2SQU"
        Me.CH2SQU.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CH2SQU.Size = New System.Drawing.Size(105, 17)
        Me.CH2SQU.TabIndex = 29
        Me.CH2SQU.TabStop = True
        Me.CH2SQU.Text = "方形波（SQU)"
        Me.CH2SQU.UseVisualStyleBackColor = False
        '
        'CH2TRI
        '
        Me.CH2TRI.BackColor = System.Drawing.SystemColors.Control
        Me.CH2TRI.Cursor = System.Windows.Forms.Cursors.Default
        Me.CH2TRI.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CH2TRI.Location = New System.Drawing.Point(16, 48)
        Me.CH2TRI.Name = "CH2TRI"
        Me.CH2TRI.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CH2TRI.Size = New System.Drawing.Size(105, 17)
        Me.CH2TRI.TabIndex = 28
        Me.CH2TRI.TabStop = True
        Me.CH2TRI.Text = "三角波（TRI)"
        Me.CH2TRI.UseVisualStyleBackColor = False
        '
        'CH2SIN
        '
        Me.CH2SIN.BackColor = System.Drawing.SystemColors.Control
        Me.CH2SIN.Cursor = System.Windows.Forms.Cursors.Default
        Me.CH2SIN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CH2SIN.Location = New System.Drawing.Point(16, 24)
        Me.CH2SIN.Name = "CH2SIN"
        Me.CH2SIN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CH2SIN.Size = New System.Drawing.Size(105, 17)
        Me.CH2SIN.TabIndex = 27
        Me.CH2SIN.TabStop = True
        Me.CH2SIN.Text = "正弦波（SIN)"
        Me.CH2SIN.UseVisualStyleBackColor = False
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Controls.Add(Me.CH1FREQMONITOR)
        Me.Frame4.Controls.Add(Me.CH1VOLTMONITOR)
        Me.Frame4.Controls.Add(Me.CH1WAVEMONITOR)
        Me.Frame4.Controls.Add(Me._Label7_2)
        Me.Frame4.Controls.Add(Me._Label7_1)
        Me.Frame4.Controls.Add(Me._Label7_0)
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(48, 272)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(273, 89)
        Me.Frame4.TabIndex = 12
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "CH1 モニター"
        '
        'CH1FREQMONITOR
        '
        Me.CH1FREQMONITOR.AcceptsReturn = True
        Me.CH1FREQMONITOR.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.CH1FREQMONITOR.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CH1FREQMONITOR.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CH1FREQMONITOR.Location = New System.Drawing.Point(64, 56)
        Me.CH1FREQMONITOR.MaxLength = 0
        Me.CH1FREQMONITOR.Name = "CH1FREQMONITOR"
        Me.CH1FREQMONITOR.ReadOnly = True
        Me.CH1FREQMONITOR.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CH1FREQMONITOR.Size = New System.Drawing.Size(193, 18)
        Me.CH1FREQMONITOR.TabIndex = 49
        Me.CH1FREQMONITOR.Text = "Text8"
        Me.CH1FREQMONITOR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CH1VOLTMONITOR
        '
        Me.CH1VOLTMONITOR.AcceptsReturn = True
        Me.CH1VOLTMONITOR.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.CH1VOLTMONITOR.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CH1VOLTMONITOR.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CH1VOLTMONITOR.Location = New System.Drawing.Point(176, 24)
        Me.CH1VOLTMONITOR.MaxLength = 0
        Me.CH1VOLTMONITOR.Name = "CH1VOLTMONITOR"
        Me.CH1VOLTMONITOR.ReadOnly = True
        Me.CH1VOLTMONITOR.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CH1VOLTMONITOR.Size = New System.Drawing.Size(81, 18)
        Me.CH1VOLTMONITOR.TabIndex = 48
        Me.CH1VOLTMONITOR.Text = "Text8"
        Me.CH1VOLTMONITOR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CH1WAVEMONITOR
        '
        Me.CH1WAVEMONITOR.AcceptsReturn = True
        Me.CH1WAVEMONITOR.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.CH1WAVEMONITOR.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CH1WAVEMONITOR.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CH1WAVEMONITOR.Location = New System.Drawing.Point(48, 24)
        Me.CH1WAVEMONITOR.MaxLength = 0
        Me.CH1WAVEMONITOR.Name = "CH1WAVEMONITOR"
        Me.CH1WAVEMONITOR.ReadOnly = True
        Me.CH1WAVEMONITOR.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CH1WAVEMONITOR.Size = New System.Drawing.Size(81, 18)
        Me.CH1WAVEMONITOR.TabIndex = 47
        Me.CH1WAVEMONITOR.Text = "Text8"
        Me.CH1WAVEMONITOR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_Label7_2
        '
        Me._Label7_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label7_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label7_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.SetIndex(Me._Label7_2, CType(2, Short))
        Me._Label7_2.Location = New System.Drawing.Point(16, 56)
        Me._Label7_2.Name = "_Label7_2"
        Me._Label7_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label7_2.Size = New System.Drawing.Size(41, 17)
        Me._Label7_2.TabIndex = 43
        Me._Label7_2.Text = "周波数"
        '
        '_Label7_1
        '
        Me._Label7_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label7_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label7_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.SetIndex(Me._Label7_1, CType(1, Short))
        Me._Label7_1.Location = New System.Drawing.Point(139, 24)
        Me._Label7_1.Name = "_Label7_1"
        Me._Label7_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label7_1.Size = New System.Drawing.Size(34, 17)
        Me._Label7_1.TabIndex = 42
        Me._Label7_1.Text = "電圧"
        '
        '_Label7_0
        '
        Me._Label7_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label7_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label7_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.SetIndex(Me._Label7_0, CType(0, Short))
        Me._Label7_0.Location = New System.Drawing.Point(8, 24)
        Me._Label7_0.Name = "_Label7_0"
        Me._Label7_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label7_0.Size = New System.Drawing.Size(39, 17)
        Me._Label7_0.TabIndex = 41
        Me._Label7_0.Text = "波形"
        '
        'CH1OFF
        '
        Me.CH1OFF.BackColor = System.Drawing.SystemColors.Control
        Me.CH1OFF.Cursor = System.Windows.Forms.Cursors.Default
        Me.CH1OFF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CH1OFF.Location = New System.Drawing.Point(264, 216)
        Me.CH1OFF.Name = "CH1OFF"
        Me.CH1OFF.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CH1OFF.Size = New System.Drawing.Size(41, 33)
        Me.CH1OFF.TabIndex = 11
        Me.CH1OFF.Text = "CH１ＯＦＦ"
        Me.CH1OFF.UseVisualStyleBackColor = False
        '
        'CH1ON
        '
        Me.CH1ON.BackColor = System.Drawing.SystemColors.Control
        Me.CH1ON.Cursor = System.Windows.Forms.Cursors.Default
        Me.CH1ON.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CH1ON.Location = New System.Drawing.Point(208, 216)
        Me.CH1ON.Name = "CH1ON"
        Me.CH1ON.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CH1ON.Size = New System.Drawing.Size(41, 33)
        Me.CH1ON.TabIndex = 10
        Me.CH1ON.Text = "CH１ＯＮ"
        Me.CH1ON.UseVisualStyleBackColor = False
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.CH1INVOLT)
        Me.Frame3.Controls.Add(Me.Label4)
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(200, 144)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(121, 57)
        Me.Frame3.TabIndex = 9
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "CH1 電圧設定"
        '
        'CH1INVOLT
        '
        Me.CH1INVOLT.AcceptsReturn = True
        Me.CH1INVOLT.BackColor = System.Drawing.SystemColors.Window
        Me.CH1INVOLT.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CH1INVOLT.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CH1INVOLT.Location = New System.Drawing.Point(8, 24)
        Me.CH1INVOLT.MaxLength = 0
        Me.CH1INVOLT.Name = "CH1INVOLT"
        Me.CH1INVOLT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CH1INVOLT.Size = New System.Drawing.Size(81, 18)
        Me.CH1INVOLT.TabIndex = 35
        Me.CH1INVOLT.Text = "Text4"
        Me.CH1INVOLT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(96, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(17, 17)
        Me.Label4.TabIndex = 36
        Me.Label4.Text = "V"
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.CH1INFREQ)
        Me.Frame2.Controls.Add(Me.Label3)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(200, 72)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(121, 57)
        Me.Frame2.TabIndex = 8
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "CH1 周波数設定"
        '
        'CH1INFREQ
        '
        Me.CH1INFREQ.AcceptsReturn = True
        Me.CH1INFREQ.BackColor = System.Drawing.SystemColors.Window
        Me.CH1INFREQ.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CH1INFREQ.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CH1INFREQ.Location = New System.Drawing.Point(8, 24)
        Me.CH1INFREQ.MaxLength = 0
        Me.CH1INFREQ.Name = "CH1INFREQ"
        Me.CH1INFREQ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CH1INFREQ.Size = New System.Drawing.Size(81, 18)
        Me.CH1INFREQ.TabIndex = 33
        Me.CH1INFREQ.Text = "Text4"
        Me.CH1INFREQ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(96, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(17, 17)
        Me.Label3.TabIndex = 34
        Me.Label3.Text = "Hz"
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.CH1DC)
        Me.Frame1.Controls.Add(Me.CH1RAMP)
        Me.Frame1.Controls.Add(Me.CH1PULS)
        Me.Frame1.Controls.Add(Me.CH1SQU)
        Me.Frame1.Controls.Add(Me.CH1TRI)
        Me.Frame1.Controls.Add(Me.CH1SIN)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(48, 72)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(137, 177)
        Me.Frame1.TabIndex = 7
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "CH1 波形設定"
        '
        'CH1DC
        '
        Me.CH1DC.BackColor = System.Drawing.SystemColors.Control
        Me.CH1DC.Cursor = System.Windows.Forms.Cursors.Default
        Me.CH1DC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CH1DC.Location = New System.Drawing.Point(16, 144)
        Me.CH1DC.Name = "CH1DC"
        Me.CH1DC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CH1DC.Size = New System.Drawing.Size(105, 17)
        Me.CH1DC.TabIndex = 26
        Me.CH1DC.TabStop = True
        Me.CH1DC.Text = "直流（DC)"
        Me.CH1DC.UseVisualStyleBackColor = False
        '
        'CH1RAMP
        '
        Me.CH1RAMP.BackColor = System.Drawing.SystemColors.Control
        Me.CH1RAMP.Cursor = System.Windows.Forms.Cursors.Default
        Me.CH1RAMP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CH1RAMP.Location = New System.Drawing.Point(16, 120)
        Me.CH1RAMP.Name = "CH1RAMP"
        Me.CH1RAMP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CH1RAMP.Size = New System.Drawing.Size(105, 17)
        Me.CH1RAMP.TabIndex = 25
        Me.CH1RAMP.TabStop = True
        Me.CH1RAMP.Text = "ランプ波（RAMP)"
        Me.CH1RAMP.UseVisualStyleBackColor = False
        '
        'CH1PULS
        '
        Me.CH1PULS.BackColor = System.Drawing.SystemColors.Control
        Me.CH1PULS.Cursor = System.Windows.Forms.Cursors.Default
        Me.CH1PULS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CH1PULS.Location = New System.Drawing.Point(16, 96)
        Me.CH1PULS.Name = "CH1PULS"
        Me.CH1PULS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CH1PULS.Size = New System.Drawing.Size(105, 17)
        Me.CH1PULS.TabIndex = 24
        Me.CH1PULS.TabStop = True
        Me.CH1PULS.Text = "パルス波（PULS)"
        Me.CH1PULS.UseVisualStyleBackColor = False
        '
        'CH1SQU
        '
        Me.CH1SQU.BackColor = System.Drawing.SystemColors.Control
        Me.CH1SQU.Cursor = System.Windows.Forms.Cursors.Default
        Me.CH1SQU.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CH1SQU.Location = New System.Drawing.Point(16, 72)
        Me.CH1SQU.Name = "CH1SQU"
        Me.CH1SQU.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CH1SQU.Size = New System.Drawing.Size(105, 17)
        Me.CH1SQU.TabIndex = 23
        Me.CH1SQU.TabStop = True
        Me.CH1SQU.Text = "方形波（SQU)"
        Me.CH1SQU.UseVisualStyleBackColor = False
        '
        'CH1TRI
        '
        Me.CH1TRI.BackColor = System.Drawing.SystemColors.Control
        Me.CH1TRI.Cursor = System.Windows.Forms.Cursors.Default
        Me.CH1TRI.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CH1TRI.Location = New System.Drawing.Point(16, 48)
        Me.CH1TRI.Name = "CH1TRI"
        Me.CH1TRI.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CH1TRI.Size = New System.Drawing.Size(105, 17)
        Me.CH1TRI.TabIndex = 22
        Me.CH1TRI.TabStop = True
        Me.CH1TRI.Text = "三角波（TRI)"
        Me.CH1TRI.UseVisualStyleBackColor = False
        '
        'CH1SIN
        '
        Me.CH1SIN.BackColor = System.Drawing.SystemColors.Control
        Me.CH1SIN.Cursor = System.Windows.Forms.Cursors.Default
        Me.CH1SIN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CH1SIN.Location = New System.Drawing.Point(16, 24)
        Me.CH1SIN.Name = "CH1SIN"
        Me.CH1SIN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CH1SIN.Size = New System.Drawing.Size(105, 17)
        Me.CH1SIN.TabIndex = 21
        Me.CH1SIN.TabStop = True
        Me.CH1SIN.Text = "正弦波（SIN)"
        Me.CH1SIN.UseVisualStyleBackColor = False
        '
        'SelfTest
        '
        Me.SelfTest.BackColor = System.Drawing.SystemColors.Control
        Me.SelfTest.Cursor = System.Windows.Forms.Cursors.Default
        Me.SelfTest.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SelfTest.Location = New System.Drawing.Point(480, 24)
        Me.SelfTest.Name = "SelfTest"
        Me.SelfTest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SelfTest.Size = New System.Drawing.Size(73, 33)
        Me.SelfTest.TabIndex = 6
        Me.SelfTest.Text = "SG-4115 SELF TEST"
        Me.SelfTest.UseVisualStyleBackColor = False
        '
        'GpibClear
        '
        Me.GpibClear.BackColor = System.Drawing.SystemColors.Control
        Me.GpibClear.Cursor = System.Windows.Forms.Cursors.Default
        Me.GpibClear.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GpibClear.Location = New System.Drawing.Point(312, 32)
        Me.GpibClear.Name = "GpibClear"
        Me.GpibClear.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GpibClear.Size = New System.Drawing.Size(137, 25)
        Me.GpibClear.TabIndex = 5
        Me.GpibClear.Text = "GPIB 初期化"
        Me.GpibClear.UseVisualStyleBackColor = False
        '
        'MyGpAddress
        '
        Me.MyGpAddress.AcceptsReturn = True
        Me.MyGpAddress.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.MyGpAddress.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.MyGpAddress.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MyGpAddress.Location = New System.Drawing.Point(216, 40)
        Me.MyGpAddress.MaxLength = 0
        Me.MyGpAddress.Name = "MyGpAddress"
        Me.MyGpAddress.ReadOnly = True
        Me.MyGpAddress.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MyGpAddress.Size = New System.Drawing.Size(25, 18)
        Me.MyGpAddress.TabIndex = 4
        Me.MyGpAddress.Text = "Text2"
        Me.MyGpAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SG4115GpAddress
        '
        Me.SG4115GpAddress.AcceptsReturn = True
        Me.SG4115GpAddress.BackColor = System.Drawing.SystemColors.Window
        Me.SG4115GpAddress.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SG4115GpAddress.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SG4115GpAddress.Location = New System.Drawing.Point(80, 40)
        Me.SG4115GpAddress.MaxLength = 0
        Me.SG4115GpAddress.Name = "SG4115GpAddress"
        Me.SG4115GpAddress.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SG4115GpAddress.Size = New System.Drawing.Size(25, 18)
        Me.SG4115GpAddress.TabIndex = 3
        Me.SG4115GpAddress.Text = "Text1"
        Me.SG4115GpAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'U2GPIBAX1
        '
        Me.U2GPIBAX1.Enabled = True
        Me.U2GPIBAX1.Location = New System.Drawing.Point(576, 24)
        Me.U2GPIBAX1.Name = "U2GPIBAX1"
        Me.U2GPIBAX1.OcxState = CType(resources.GetObject("U2GPIBAX1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.U2GPIBAX1.Size = New System.Drawing.Size(41, 33)
        Me.U2GPIBAX1.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(184, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(97, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "USB-GPIB ｱﾄﾞﾚｽ"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(48, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(105, 17)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "SG4115 GPIBｱﾄﾞﾚｽ"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(674, 425)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.Com)
        Me.Controls.Add(Me.Frame8)
        Me.Controls.Add(Me.CH2OFF)
        Me.Controls.Add(Me.CH2ON)
        Me.Controls.Add(Me.Frame7)
        Me.Controls.Add(Me.Frame6)
        Me.Controls.Add(Me.Frame5)
        Me.Controls.Add(Me.Frame4)
        Me.Controls.Add(Me.CH1OFF)
        Me.Controls.Add(Me.CH1ON)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.SelfTest)
        Me.Controls.Add(Me.GpibClear)
        Me.Controls.Add(Me.MyGpAddress)
        Me.Controls.Add(Me.SG4115GpAddress)
        Me.Controls.Add(Me.U2GPIBAX1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "Form1"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SG4115 (VB)SAMPLE"
        Me.Frame8.ResumeLayout(False)
        Me.Frame7.ResumeLayout(False)
        Me.Frame6.ResumeLayout(False)
        Me.Frame5.ResumeLayout(False)
        Me.Frame4.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        CType(Me.U2GPIBAX1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
