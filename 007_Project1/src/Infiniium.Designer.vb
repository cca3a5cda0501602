Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Infiniium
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
    Public WithEvents IDB_SAVE As System.Windows.Forms.Button
    Public CommonDialog1Save As System.Windows.Forms.SaveFileDialog
    Public WithEvents U2GPIBAX As AxU2GPIBAXLib.AxU2GPIBAX
    Public WithEvents IDCANCEL As System.Windows.Forms.Button
    Public WithEvents IDB_MEAS As System.Windows.Forms.Button
    Public WithEvents IDB_INIT As System.Windows.Forms.Button
    Public WithEvents IDE_GPIBADRS As System.Windows.Forms.TextBox
    Public WithEvents IDE_MYGPADRS As System.Windows.Forms.TextBox
    Public WithEvents IDS_STATUS As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents MyGPIB As System.Windows.Forms.Label
    'この手順は Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。 
    'コード エディタを使って変更しないで下さい。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Infiniium))
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.CommonDialog1Save = New System.Windows.Forms.SaveFileDialog
        Me.IDB_SAVE = New System.Windows.Forms.Button
        Me.U2GPIBAX = New AxU2GPIBAXLib.AxU2GPIBAX
        Me.IDCANCEL = New System.Windows.Forms.Button
        Me.IDB_MEAS = New System.Windows.Forms.Button
        Me.IDB_INIT = New System.Windows.Forms.Button
        Me.IDE_GPIBADRS = New System.Windows.Forms.TextBox
        Me.IDE_MYGPADRS = New System.Windows.Forms.TextBox
        Me.IDS_STATUS = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.MyGPIB = New System.Windows.Forms.Label
        Me.SuspendLayout()
        Me.ToolTip1.Active = True
        CType(Me.U2GPIBAX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Text = "Infiniium 54846A制御プログラム"
        Me.ClientSize = New System.Drawing.Size(265, 156)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultLocation
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        Me.ControlBox = True
        Me.Enabled = True
        Me.KeyPreview = False
        Me.MaximizeBox = True
        Me.MinimizeBox = True
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = True
        Me.HelpButton = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Name = "Infiniium"
        Me.IDB_SAVE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.IDB_SAVE.Text = "保存"
        Me.IDB_SAVE.Size = New System.Drawing.Size(57, 25)
        Me.IDB_SAVE.Location = New System.Drawing.Point(136, 120)
        Me.IDB_SAVE.TabIndex = 8
        Me.IDB_SAVE.BackColor = System.Drawing.SystemColors.Control
        Me.IDB_SAVE.CausesValidation = True
        Me.IDB_SAVE.Enabled = True
        Me.IDB_SAVE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IDB_SAVE.Cursor = System.Windows.Forms.Cursors.Default
        Me.IDB_SAVE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IDB_SAVE.TabStop = True
        Me.IDB_SAVE.Name = "IDB_SAVE"
        CType(Me.U2GPIBAX, System.Windows.Forms.AxHost).OcxState = CType(resources.GetObject("U2GPIBAX.OcxState"), System.Windows.Forms.AxHost.State)
        Me.U2GPIBAX.Size = New System.Drawing.Size(41, 41)
        Me.U2GPIBAX.Location = New System.Drawing.Point(96, 48)
        Me.U2GPIBAX.TabIndex = 7
        Me.U2GPIBAX.Visible = False
        Me.U2GPIBAX.Name = "U2GPIBAX"
        Me.IDCANCEL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.IDCANCEL.Text = "終了"
        Me.IDCANCEL.Size = New System.Drawing.Size(57, 25)
        Me.IDCANCEL.Location = New System.Drawing.Point(200, 120)
        Me.IDCANCEL.TabIndex = 4
        Me.IDCANCEL.BackColor = System.Drawing.SystemColors.Control
        Me.IDCANCEL.CausesValidation = True
        Me.IDCANCEL.Enabled = True
        Me.IDCANCEL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IDCANCEL.Cursor = System.Windows.Forms.Cursors.Default
        Me.IDCANCEL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IDCANCEL.TabStop = True
        Me.IDCANCEL.Name = "IDCANCEL"
        Me.IDB_MEAS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.IDB_MEAS.Text = "計測"
        Me.IDB_MEAS.Size = New System.Drawing.Size(57, 25)
        Me.IDB_MEAS.Location = New System.Drawing.Point(72, 120)
        Me.IDB_MEAS.TabIndex = 3
        Me.IDB_MEAS.BackColor = System.Drawing.SystemColors.Control
        Me.IDB_MEAS.CausesValidation = True
        Me.IDB_MEAS.Enabled = True
        Me.IDB_MEAS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IDB_MEAS.Cursor = System.Windows.Forms.Cursors.Default
        Me.IDB_MEAS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IDB_MEAS.TabStop = True
        Me.IDB_MEAS.Name = "IDB_MEAS"
        Me.IDB_INIT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.IDB_INIT.Text = "初期化"
        Me.IDB_INIT.Size = New System.Drawing.Size(57, 25)
        Me.IDB_INIT.Location = New System.Drawing.Point(8, 120)
        Me.IDB_INIT.TabIndex = 2
        Me.IDB_INIT.BackColor = System.Drawing.SystemColors.Control
        Me.IDB_INIT.CausesValidation = True
        Me.IDB_INIT.Enabled = True
        Me.IDB_INIT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IDB_INIT.Cursor = System.Windows.Forms.Cursors.Default
        Me.IDB_INIT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IDB_INIT.TabStop = True
        Me.IDB_INIT.Name = "IDB_INIT"
        Me.IDE_GPIBADRS.AutoSize = False
        Me.IDE_GPIBADRS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IDE_GPIBADRS.Size = New System.Drawing.Size(33, 18)
        Me.IDE_GPIBADRS.Location = New System.Drawing.Point(80, 19)
        Me.IDE_GPIBADRS.TabIndex = 1
        Me.IDE_GPIBADRS.Text = "3"
        Me.IDE_GPIBADRS.AcceptsReturn = True
        Me.IDE_GPIBADRS.BackColor = System.Drawing.SystemColors.Window
        Me.IDE_GPIBADRS.CausesValidation = True
        Me.IDE_GPIBADRS.Enabled = True
        Me.IDE_GPIBADRS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.IDE_GPIBADRS.HideSelection = True
        Me.IDE_GPIBADRS.ReadOnly = False
        Me.IDE_GPIBADRS.MaxLength = 0
        Me.IDE_GPIBADRS.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.IDE_GPIBADRS.MultiLine = False
        Me.IDE_GPIBADRS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IDE_GPIBADRS.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.IDE_GPIBADRS.TabStop = True
        Me.IDE_GPIBADRS.Visible = True
        Me.IDE_GPIBADRS.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IDE_GPIBADRS.Name = "IDE_GPIBADRS"
        Me.IDE_MYGPADRS.AutoSize = False
        Me.IDE_MYGPADRS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IDE_MYGPADRS.BackColor = System.Drawing.SystemColors.Menu
        Me.IDE_MYGPADRS.Size = New System.Drawing.Size(33, 18)
        Me.IDE_MYGPADRS.Location = New System.Drawing.Point(192, 19)
        Me.IDE_MYGPADRS.ReadOnly = True
        Me.IDE_MYGPADRS.TabIndex = 0
        Me.IDE_MYGPADRS.AcceptsReturn = True
        Me.IDE_MYGPADRS.CausesValidation = True
        Me.IDE_MYGPADRS.Enabled = True
        Me.IDE_MYGPADRS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.IDE_MYGPADRS.HideSelection = True
        Me.IDE_MYGPADRS.MaxLength = 0
        Me.IDE_MYGPADRS.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.IDE_MYGPADRS.MultiLine = False
        Me.IDE_MYGPADRS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IDE_MYGPADRS.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.IDE_MYGPADRS.TabStop = True
        Me.IDE_MYGPADRS.Visible = True
        Me.IDE_MYGPADRS.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IDE_MYGPADRS.Name = "IDE_MYGPADRS"
        Me.IDS_STATUS.Size = New System.Drawing.Size(249, 17)
        Me.IDS_STATUS.Location = New System.Drawing.Point(8, 96)
        Me.IDS_STATUS.TabIndex = 9
        Me.IDS_STATUS.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.IDS_STATUS.BackColor = System.Drawing.SystemColors.Control
        Me.IDS_STATUS.Enabled = True
        Me.IDS_STATUS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IDS_STATUS.Cursor = System.Windows.Forms.Cursors.Default
        Me.IDS_STATUS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IDS_STATUS.UseMnemonic = True
        Me.IDS_STATUS.Visible = True
        Me.IDS_STATUS.AutoSize = False
        Me.IDS_STATUS.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IDS_STATUS.Name = "IDS_STATUS"
        Me.Label5.Text = "Infiniium     GPIBｱﾄﾞﾚｽ"
        Me.Label5.Size = New System.Drawing.Size(65, 25)
        Me.Label5.Location = New System.Drawing.Point(16, 16)
        Me.Label5.TabIndex = 6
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
        Me.MyGPIB.Text = "USB-GPIB GPIBｱﾄﾞﾚｽ"
        Me.MyGPIB.Size = New System.Drawing.Size(65, 25)
        Me.MyGPIB.Location = New System.Drawing.Point(128, 16)
        Me.MyGPIB.TabIndex = 5
        Me.MyGPIB.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.MyGPIB.BackColor = System.Drawing.SystemColors.Control
        Me.MyGPIB.Enabled = True
        Me.MyGPIB.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MyGPIB.Cursor = System.Windows.Forms.Cursors.Default
        Me.MyGPIB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MyGPIB.UseMnemonic = True
        Me.MyGPIB.Visible = True
        Me.MyGPIB.AutoSize = False
        Me.MyGPIB.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.MyGPIB.Name = "MyGPIB"
        Me.Controls.Add(IDB_SAVE)
        Me.Controls.Add(U2GPIBAX)
        Me.Controls.Add(IDCANCEL)
        Me.Controls.Add(IDB_MEAS)
        Me.Controls.Add(IDB_INIT)
        Me.Controls.Add(IDE_GPIBADRS)
        Me.Controls.Add(IDE_MYGPADRS)
        Me.Controls.Add(IDS_STATUS)
        Me.Controls.Add(Label5)
        Me.Controls.Add(MyGPIB)
        CType(Me.U2GPIBAX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
#End Region 
End Class
