<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class SC7201
#Region "Windows Form Designer generated code "
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
	Public WithEvents RXDATA As System.Windows.Forms.TextBox
	Public WithEvents U2GPIBAX As AxU2GPIBAXLib.AxU2GPIBAX
	Public WithEvents SC7201Timer As System.Windows.Forms.Timer
	Public WithEvents TIME As System.Windows.Forms.ComboBox
	Public WithEvents RANGE As System.Windows.Forms.ComboBox
	Public WithEvents RESET As System.Windows.Forms.Button
	Public WithEvents DIFF As System.Windows.Forms.Button
	Public WithEvents ManualOPEN As System.Windows.Forms.Button
	Public WithEvents CHECK As System.Windows.Forms.Button
	Public WithEvents INIT As System.Windows.Forms.Button
	Public WithEvents MyAdrs As System.Windows.Forms.TextBox
	Public WithEvents GpibAdrs As System.Windows.Forms.TextBox
	Public WithEvents End7201 As System.Windows.Forms.Button
	Public WithEvents IDS_STATUS As System.Windows.Forms.Label
	Public WithEvents MyGPIB As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	'注 : 以下のプロシージャは Windows Form デザイナで必要です。
	'Windows Form デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(SC7201))
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.RXDATA = New System.Windows.Forms.TextBox
		Me.U2GPIBAX = New AxU2GPIBAXLib.AxU2GPIBAX
		Me.SC7201Timer = New System.Windows.Forms.Timer(components)
		Me.TIME = New System.Windows.Forms.ComboBox
		Me.RANGE = New System.Windows.Forms.ComboBox
		Me.RESET = New System.Windows.Forms.Button
		Me.DIFF = New System.Windows.Forms.Button
		Me.ManualOPEN = New System.Windows.Forms.Button
		Me.CHECK = New System.Windows.Forms.Button
		Me.INIT = New System.Windows.Forms.Button
		Me.MyAdrs = New System.Windows.Forms.TextBox
		Me.GpibAdrs = New System.Windows.Forms.TextBox
		Me.End7201 = New System.Windows.Forms.Button
		Me.IDS_STATUS = New System.Windows.Forms.Label
		Me.MyGPIB = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		Me.ToolTip1.Active = True
		CType(Me.U2GPIBAX, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Text = "SC7201"
		Me.ClientSize = New System.Drawing.Size(291, 243)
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
		Me.Name = "SC7201"
		Me.RXDATA.AutoSize = False
		Me.RXDATA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.RXDATA.Size = New System.Drawing.Size(161, 18)
		Me.RXDATA.Location = New System.Drawing.Point(8, 88)
		Me.RXDATA.TabIndex = 13
		Me.RXDATA.AcceptsReturn = True
		Me.RXDATA.BackColor = System.Drawing.SystemColors.Window
		Me.RXDATA.CausesValidation = True
		Me.RXDATA.Enabled = True
		Me.RXDATA.ForeColor = System.Drawing.SystemColors.WindowText
		Me.RXDATA.HideSelection = True
		Me.RXDATA.ReadOnly = False
		Me.RXDATA.Maxlength = 0
		Me.RXDATA.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.RXDATA.MultiLine = False
		Me.RXDATA.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RXDATA.ScrollBars = System.Windows.Forms.ScrollBars.None
		Me.RXDATA.TabStop = True
		Me.RXDATA.Visible = True
		Me.RXDATA.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.RXDATA.Name = "RXDATA"
		Me.U2GPIBAX.OcxState = CType(resources.GetObject("U2GPIBAX.OcxState"), System.Windows.Forms.AxHost.State)
		Me.U2GPIBAX.Size = New System.Drawing.Size(57, 57)
		Me.U2GPIBAX.Location = New System.Drawing.Point(192, 32)
		Me.U2GPIBAX.TabIndex = 12
		Me.U2GPIBAX.Visible = False
		Me.U2GPIBAX.Name = "U2GPIBAX"
		Me.SC7201Timer.Enabled = False
		Me.SC7201Timer.Interval = 1
		Me.TIME.Size = New System.Drawing.Size(105, 20)
		Me.TIME.Location = New System.Drawing.Point(8, 160)
		Me.TIME.TabIndex = 11
		Me.TIME.BackColor = System.Drawing.SystemColors.Window
		Me.TIME.CausesValidation = True
		Me.TIME.Enabled = True
		Me.TIME.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TIME.IntegralHeight = True
		Me.TIME.Cursor = System.Windows.Forms.Cursors.Default
		Me.TIME.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TIME.Sorted = False
		Me.TIME.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
		Me.TIME.TabStop = True
		Me.TIME.Visible = True
		Me.TIME.Name = "TIME"
		Me.RANGE.Size = New System.Drawing.Size(129, 20)
		Me.RANGE.Location = New System.Drawing.Point(80, 128)
		Me.RANGE.TabIndex = 10
		Me.RANGE.BackColor = System.Drawing.SystemColors.Window
		Me.RANGE.CausesValidation = True
		Me.RANGE.Enabled = True
		Me.RANGE.ForeColor = System.Drawing.SystemColors.WindowText
		Me.RANGE.IntegralHeight = True
		Me.RANGE.Cursor = System.Windows.Forms.Cursors.Default
		Me.RANGE.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RANGE.Sorted = False
		Me.RANGE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
		Me.RANGE.TabStop = True
		Me.RANGE.Visible = True
		Me.RANGE.Name = "RANGE"
		Me.RESET.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.CancelButton = Me.RESET
		Me.RESET.Text = "RESET"
		Me.RESET.Size = New System.Drawing.Size(65, 25)
		Me.RESET.Location = New System.Drawing.Point(216, 160)
		Me.RESET.TabIndex = 9
		Me.RESET.BackColor = System.Drawing.SystemColors.Control
		Me.RESET.CausesValidation = True
		Me.RESET.Enabled = True
		Me.RESET.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RESET.Cursor = System.Windows.Forms.Cursors.Default
		Me.RESET.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RESET.TabStop = True
		Me.RESET.Name = "RESET"
		Me.DIFF.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.DIFF.Text = "DIFF"
		Me.DIFF.Size = New System.Drawing.Size(65, 25)
		Me.DIFF.Location = New System.Drawing.Point(132, 160)
		Me.DIFF.TabIndex = 8
		Me.DIFF.BackColor = System.Drawing.SystemColors.Control
		Me.DIFF.CausesValidation = True
		Me.DIFF.Enabled = True
		Me.DIFF.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DIFF.Cursor = System.Windows.Forms.Cursors.Default
		Me.DIFF.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.DIFF.TabStop = True
		Me.DIFF.Name = "DIFF"
		Me.ManualOPEN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.ManualOPEN.Text = "OPEN"
		Me.ManualOPEN.Size = New System.Drawing.Size(65, 25)
		Me.ManualOPEN.Location = New System.Drawing.Point(216, 128)
		Me.ManualOPEN.TabIndex = 7
		Me.ManualOPEN.BackColor = System.Drawing.SystemColors.Control
		Me.ManualOPEN.CausesValidation = True
		Me.ManualOPEN.Enabled = True
		Me.ManualOPEN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ManualOPEN.Cursor = System.Windows.Forms.Cursors.Default
		Me.ManualOPEN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ManualOPEN.TabStop = True
		Me.ManualOPEN.Name = "ManualOPEN"
		Me.CHECK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.CHECK.Text = "CHECK"
		Me.CHECK.Size = New System.Drawing.Size(65, 25)
		Me.CHECK.Location = New System.Drawing.Point(8, 128)
		Me.CHECK.TabIndex = 6
		Me.CHECK.BackColor = System.Drawing.SystemColors.Control
		Me.CHECK.CausesValidation = True
		Me.CHECK.Enabled = True
		Me.CHECK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CHECK.Cursor = System.Windows.Forms.Cursors.Default
		Me.CHECK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CHECK.TabStop = True
		Me.CHECK.Name = "CHECK"
		Me.INIT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.INIT.Text = "ｲﾆｼｬﾗｲｽﾞ"
		Me.INIT.Size = New System.Drawing.Size(65, 25)
		Me.INIT.Location = New System.Drawing.Point(8, 192)
		Me.INIT.TabIndex = 5
		Me.INIT.BackColor = System.Drawing.SystemColors.Control
		Me.INIT.CausesValidation = True
		Me.INIT.Enabled = True
		Me.INIT.ForeColor = System.Drawing.SystemColors.ControlText
		Me.INIT.Cursor = System.Windows.Forms.Cursors.Default
		Me.INIT.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.INIT.TabStop = True
		Me.INIT.Name = "INIT"
		Me.MyAdrs.AutoSize = False
		Me.MyAdrs.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.MyAdrs.BackColor = System.Drawing.SystemColors.Menu
		Me.MyAdrs.Size = New System.Drawing.Size(33, 18)
		Me.MyAdrs.Location = New System.Drawing.Point(96, 40)
		Me.MyAdrs.ReadOnly = True
		Me.MyAdrs.TabIndex = 2
		Me.MyAdrs.AcceptsReturn = True
		Me.MyAdrs.CausesValidation = True
		Me.MyAdrs.Enabled = True
		Me.MyAdrs.ForeColor = System.Drawing.SystemColors.WindowText
		Me.MyAdrs.HideSelection = True
		Me.MyAdrs.Maxlength = 0
		Me.MyAdrs.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.MyAdrs.MultiLine = False
		Me.MyAdrs.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.MyAdrs.ScrollBars = System.Windows.Forms.ScrollBars.None
		Me.MyAdrs.TabStop = True
		Me.MyAdrs.Visible = True
		Me.MyAdrs.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.MyAdrs.Name = "MyAdrs"
		Me.GpibAdrs.AutoSize = False
		Me.GpibAdrs.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.GpibAdrs.Size = New System.Drawing.Size(33, 18)
		Me.GpibAdrs.Location = New System.Drawing.Point(96, 11)
		Me.GpibAdrs.TabIndex = 1
		Me.GpibAdrs.Text = "4"
		Me.GpibAdrs.AcceptsReturn = True
		Me.GpibAdrs.BackColor = System.Drawing.SystemColors.Window
		Me.GpibAdrs.CausesValidation = True
		Me.GpibAdrs.Enabled = True
		Me.GpibAdrs.ForeColor = System.Drawing.SystemColors.WindowText
		Me.GpibAdrs.HideSelection = True
		Me.GpibAdrs.ReadOnly = False
		Me.GpibAdrs.Maxlength = 0
		Me.GpibAdrs.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.GpibAdrs.MultiLine = False
		Me.GpibAdrs.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GpibAdrs.ScrollBars = System.Windows.Forms.ScrollBars.None
		Me.GpibAdrs.TabStop = True
		Me.GpibAdrs.Visible = True
		Me.GpibAdrs.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.GpibAdrs.Name = "GpibAdrs"
		Me.End7201.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.End7201.Text = "終了"
		Me.End7201.Size = New System.Drawing.Size(65, 25)
		Me.End7201.Location = New System.Drawing.Point(216, 192)
		Me.End7201.TabIndex = 0
		Me.End7201.BackColor = System.Drawing.SystemColors.Control
		Me.End7201.CausesValidation = True
		Me.End7201.Enabled = True
		Me.End7201.ForeColor = System.Drawing.SystemColors.ControlText
		Me.End7201.Cursor = System.Windows.Forms.Cursors.Default
		Me.End7201.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.End7201.TabStop = True
		Me.End7201.Name = "End7201"
		Me.IDS_STATUS.Size = New System.Drawing.Size(281, 17)
		Me.IDS_STATUS.Location = New System.Drawing.Point(8, 224)
		Me.IDS_STATUS.TabIndex = 14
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
		Me.MyGPIB.Text = "USB-GPIB  GPIBｱﾄﾞﾚｽ"
		Me.MyGPIB.Size = New System.Drawing.Size(73, 25)
		Me.MyGPIB.Location = New System.Drawing.Point(8, 40)
		Me.MyGPIB.TabIndex = 4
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
		Me.Label5.Text = "SC7201GPIB 機器ｱﾄﾞﾚｽ"
		Me.Label5.Size = New System.Drawing.Size(73, 25)
		Me.Label5.Location = New System.Drawing.Point(8, 8)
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
		Me.Controls.Add(RXDATA)
		Me.Controls.Add(U2GPIBAX)
		Me.Controls.Add(TIME)
		Me.Controls.Add(RANGE)
		Me.Controls.Add(RESET)
		Me.Controls.Add(DIFF)
		Me.Controls.Add(ManualOPEN)
		Me.Controls.Add(CHECK)
		Me.Controls.Add(INIT)
		Me.Controls.Add(MyAdrs)
		Me.Controls.Add(GpibAdrs)
		Me.Controls.Add(End7201)
		Me.Controls.Add(IDS_STATUS)
		Me.Controls.Add(MyGPIB)
		Me.Controls.Add(Label5)
		CType(Me.U2GPIBAX, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
End Class
