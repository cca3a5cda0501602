<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class HP3478
#Region "Windows フォーム デザイナ で生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'フォームが Windows フォーム デザイナのサポートに必要です。
		InitializeComponent()
	End Sub
	'フォームが dispose をオーバーライドしてコンポーネントリストをクリーンアップします。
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
	Public WithEvents STOPSRQ As System.Windows.Forms.Button
	Public WithEvents STATUSBYTE As System.Windows.Forms.TextBox
	Public WithEvents ERRORMSG As System.Windows.Forms.TextBox
	Public WithEvents READVAL As System.Windows.Forms.TextBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents End3478 As System.Windows.Forms.Button
	Public WithEvents OK As System.Windows.Forms.Button
	Public WithEvents INIT As System.Windows.Forms.Button
	Public WithEvents GpibAdrs As System.Windows.Forms.TextBox
	Public WithEvents MyAdrs As System.Windows.Forms.TextBox
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents MyGPIB As System.Windows.Forms.Label
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HP3478))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.U2GPIBAX = New AxU2GPIBAXLib.AxU2GPIBAX
		Me.STOPSRQ = New System.Windows.Forms.Button
		Me.STATUSBYTE = New System.Windows.Forms.TextBox
		Me.ERRORMSG = New System.Windows.Forms.TextBox
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.READVAL = New System.Windows.Forms.TextBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.End3478 = New System.Windows.Forms.Button
		Me.OK = New System.Windows.Forms.Button
		Me.INIT = New System.Windows.Forms.Button
		Me.GpibAdrs = New System.Windows.Forms.TextBox
		Me.MyAdrs = New System.Windows.Forms.TextBox
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.MyGPIB = New System.Windows.Forms.Label
		CType(Me.U2GPIBAX, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Frame1.SuspendLayout()
		Me.SuspendLayout()
		'
		'U2GPIBAX
		'
		Me.U2GPIBAX.Enabled = True
		Me.U2GPIBAX.Location = New System.Drawing.Point(200, 24)
		Me.U2GPIBAX.Name = "U2GPIBAX"
		Me.U2GPIBAX.OcxState = CType(resources.GetObject("U2GPIBAX.OcxState"), System.Windows.Forms.AxHost.State)
		Me.U2GPIBAX.Size = New System.Drawing.Size(57, 49)
		Me.U2GPIBAX.TabIndex = 14
		Me.U2GPIBAX.Visible = False
		'
		'STOPSRQ
		'
		Me.STOPSRQ.BackColor = System.Drawing.SystemColors.Control
		Me.STOPSRQ.Cursor = System.Windows.Forms.Cursors.Default
		Me.STOPSRQ.ForeColor = System.Drawing.SystemColors.ControlText
		Me.STOPSRQ.Location = New System.Drawing.Point(147, 232)
		Me.STOPSRQ.Name = "STOPSRQ"
		Me.STOPSRQ.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.STOPSRQ.Size = New System.Drawing.Size(65, 25)
		Me.STOPSRQ.TabIndex = 13
		Me.STOPSRQ.Text = "計測停止"
		Me.STOPSRQ.UseVisualStyleBackColor = False
		'
		'STATUSBYTE
		'
		Me.STATUSBYTE.AcceptsReturn = True
		Me.STATUSBYTE.BackColor = System.Drawing.SystemColors.ScrollBar
		Me.STATUSBYTE.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.STATUSBYTE.ForeColor = System.Drawing.SystemColors.WindowText
		Me.STATUSBYTE.Location = New System.Drawing.Point(216, 104)
		Me.STATUSBYTE.MaxLength = 0
		Me.STATUSBYTE.Name = "STATUSBYTE"
		Me.STATUSBYTE.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.STATUSBYTE.Size = New System.Drawing.Size(57, 25)
		Me.STATUSBYTE.TabIndex = 11
		Me.STATUSBYTE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'ERRORMSG
		'
		Me.ERRORMSG.AcceptsReturn = True
		Me.ERRORMSG.BackColor = System.Drawing.SystemColors.ScrollBar
		Me.ERRORMSG.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.ERRORMSG.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ERRORMSG.Location = New System.Drawing.Point(8, 208)
		Me.ERRORMSG.MaxLength = 0
		Me.ERRORMSG.Name = "ERRORMSG"
		Me.ERRORMSG.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ERRORMSG.Size = New System.Drawing.Size(273, 18)
		Me.ERRORMSG.TabIndex = 10
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.READVAL)
		Me.Frame1.Controls.Add(Me.Label1)
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(8, 136)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(273, 65)
		Me.Frame1.TabIndex = 7
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "HP3478A Multimeter"
		'
		'READVAL
		'
		Me.READVAL.AcceptsReturn = True
		Me.READVAL.BackColor = System.Drawing.SystemColors.Menu
		Me.READVAL.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.READVAL.ForeColor = System.Drawing.SystemColors.WindowText
		Me.READVAL.Location = New System.Drawing.Point(88, 24)
		Me.READVAL.MaxLength = 0
		Me.READVAL.Name = "READVAL"
		Me.READVAL.ReadOnly = True
		Me.READVAL.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.READVAL.Size = New System.Drawing.Size(177, 18)
		Me.READVAL.TabIndex = 8
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(16, 24)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(49, 17)
		Me.Label1.TabIndex = 9
		Me.Label1.Text = "計測値"
		'
		'End3478
		'
		Me.End3478.BackColor = System.Drawing.SystemColors.Control
		Me.End3478.Cursor = System.Windows.Forms.Cursors.Default
		Me.End3478.ForeColor = System.Drawing.SystemColors.ControlText
		Me.End3478.Location = New System.Drawing.Point(216, 232)
		Me.End3478.Name = "End3478"
		Me.End3478.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.End3478.Size = New System.Drawing.Size(65, 25)
		Me.End3478.TabIndex = 4
		Me.End3478.Text = "終了"
		Me.End3478.UseVisualStyleBackColor = False
		'
		'OK
		'
		Me.OK.BackColor = System.Drawing.SystemColors.Control
		Me.OK.Cursor = System.Windows.Forms.Cursors.Default
		Me.OK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.OK.Location = New System.Drawing.Point(78, 232)
		Me.OK.Name = "OK"
		Me.OK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.OK.Size = New System.Drawing.Size(65, 25)
		Me.OK.TabIndex = 3
		Me.OK.Text = "計測開始"
		Me.OK.UseVisualStyleBackColor = False
		'
		'INIT
		'
		Me.INIT.BackColor = System.Drawing.SystemColors.Control
		Me.INIT.Cursor = System.Windows.Forms.Cursors.Default
		Me.INIT.ForeColor = System.Drawing.SystemColors.ControlText
		Me.INIT.Location = New System.Drawing.Point(8, 232)
		Me.INIT.Name = "INIT"
		Me.INIT.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.INIT.Size = New System.Drawing.Size(65, 25)
		Me.INIT.TabIndex = 2
		Me.INIT.Text = "初期化"
		Me.INIT.UseVisualStyleBackColor = False
		'
		'GpibAdrs
		'
		Me.GpibAdrs.AcceptsReturn = True
		Me.GpibAdrs.BackColor = System.Drawing.SystemColors.Window
		Me.GpibAdrs.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.GpibAdrs.ForeColor = System.Drawing.SystemColors.WindowText
		Me.GpibAdrs.Location = New System.Drawing.Point(104, 19)
		Me.GpibAdrs.MaxLength = 0
		Me.GpibAdrs.Name = "GpibAdrs"
		Me.GpibAdrs.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GpibAdrs.Size = New System.Drawing.Size(33, 18)
		Me.GpibAdrs.TabIndex = 1
		Me.GpibAdrs.Text = "3"
		Me.GpibAdrs.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'MyAdrs
		'
		Me.MyAdrs.AcceptsReturn = True
		Me.MyAdrs.BackColor = System.Drawing.SystemColors.Menu
		Me.MyAdrs.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.MyAdrs.ForeColor = System.Drawing.SystemColors.WindowText
		Me.MyAdrs.Location = New System.Drawing.Point(104, 64)
		Me.MyAdrs.MaxLength = 0
		Me.MyAdrs.Name = "MyAdrs"
		Me.MyAdrs.ReadOnly = True
		Me.MyAdrs.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.MyAdrs.Size = New System.Drawing.Size(33, 18)
		Me.MyAdrs.TabIndex = 0
		Me.MyAdrs.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(128, 104)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(81, 25)
		Me.Label4.TabIndex = 12
		Me.Label4.Text = "ｽﾃｰﾀｽﾊﾞｲﾄ値"
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(16, 16)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(73, 25)
		Me.Label5.TabIndex = 6
		Me.Label5.Text = "HP3478 GPIBｱﾄﾞﾚｽ"
		'
		'MyGPIB
		'
		Me.MyGPIB.BackColor = System.Drawing.SystemColors.Control
		Me.MyGPIB.Cursor = System.Windows.Forms.Cursors.Default
		Me.MyGPIB.ForeColor = System.Drawing.SystemColors.ControlText
		Me.MyGPIB.Location = New System.Drawing.Point(16, 64)
		Me.MyGPIB.Name = "MyGPIB"
		Me.MyGPIB.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.MyGPIB.Size = New System.Drawing.Size(73, 25)
		Me.MyGPIB.TabIndex = 5
		Me.MyGPIB.Text = "USB-GPIB GPIBｱﾄﾞﾚｽ"
		'
		'HP3478
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(286, 263)
		Me.Controls.Add(Me.U2GPIBAX)
		Me.Controls.Add(Me.STOPSRQ)
		Me.Controls.Add(Me.STATUSBYTE)
		Me.Controls.Add(Me.ERRORMSG)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.End3478)
		Me.Controls.Add(Me.OK)
		Me.Controls.Add(Me.INIT)
		Me.Controls.Add(Me.GpibAdrs)
		Me.Controls.Add(Me.MyAdrs)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.MyGPIB)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Location = New System.Drawing.Point(4, 23)
		Me.Name = "HP3478"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "HP3478 割り込みﾓｰﾄﾞ"
		CType(Me.U2GPIBAX, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Frame1.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
