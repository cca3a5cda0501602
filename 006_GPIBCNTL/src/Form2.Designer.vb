Option Strict Off
Option Explicit On
Partial Class Form2
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで必要です。"
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing AndAlso Not components Is Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(Disposing)
	End Sub

	'次の手順は Windows フォーム デザイナで必要です。
	'変更するには Windows フォーム デザイナを使用してください。 
	'コード エディタでの変更は行わないでください。
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Private components As System.ComponentModel.IContainer
	
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナで変更してください。  
	'コード エディタでは変更しないでください。
	Public WithEvents IDB_NOSETTING As System.Windows.Forms.Button
	Public WithEvents IDB_SETTING As System.Windows.Forms.Button
	Public WithEvents IDB_DEFAULT As System.Windows.Forms.Button
	Public WithEvents IDC_RADIO4 As System.Windows.Forms.RadioButton
	Public WithEvents IDC_RADIO3 As System.Windows.Forms.RadioButton
	Public WithEvents IDC_RADIO2 As System.Windows.Forms.RadioButton
	Public WithEvents IDC_RADIO1 As System.Windows.Forms.RadioButton
	Public WithEvents IDC_EOI As System.Windows.Forms.CheckBox
	Public WithEvents IDE_TMOUT As System.Windows.Forms.TextBox
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.IDB_NOSETTING = New System.Windows.Forms.Button
		Me.IDB_SETTING = New System.Windows.Forms.Button
		Me.IDB_DEFAULT = New System.Windows.Forms.Button
		Me.IDC_RADIO4 = New System.Windows.Forms.RadioButton
		Me.IDC_RADIO3 = New System.Windows.Forms.RadioButton
		Me.IDC_RADIO2 = New System.Windows.Forms.RadioButton
		Me.IDC_RADIO1 = New System.Windows.Forms.RadioButton
		Me.IDC_EOI = New System.Windows.Forms.CheckBox
		Me.IDE_TMOUT = New System.Windows.Forms.TextBox
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		'
		'IDB_NOSETTING
		'
		Me.IDB_NOSETTING.BackColor = System.Drawing.SystemColors.Control
		Me.IDB_NOSETTING.Cursor = System.Windows.Forms.Cursors.Default
		Me.IDB_NOSETTING.ForeColor = System.Drawing.SystemColors.ControlText
		Me.IDB_NOSETTING.Location = New System.Drawing.Point(176, 160)
		Me.IDB_NOSETTING.Name = "IDB_NOSETTING"
		Me.IDB_NOSETTING.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.IDB_NOSETTING.Size = New System.Drawing.Size(65, 25)
		Me.IDB_NOSETTING.TabIndex = 11
		Me.IDB_NOSETTING.Text = "ｷｬﾝｾﾙ"
		'
		'IDB_SETTING
		'
		Me.IDB_SETTING.BackColor = System.Drawing.SystemColors.Control
		Me.IDB_SETTING.Cursor = System.Windows.Forms.Cursors.Default
		Me.IDB_SETTING.ForeColor = System.Drawing.SystemColors.ControlText
		Me.IDB_SETTING.Location = New System.Drawing.Point(104, 160)
		Me.IDB_SETTING.Name = "IDB_SETTING"
		Me.IDB_SETTING.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.IDB_SETTING.Size = New System.Drawing.Size(65, 25)
		Me.IDB_SETTING.TabIndex = 10
		Me.IDB_SETTING.Text = "OK"
		'
		'IDB_DEFAULT
		'
		Me.IDB_DEFAULT.BackColor = System.Drawing.SystemColors.Control
		Me.IDB_DEFAULT.Cursor = System.Windows.Forms.Cursors.Default
		Me.IDB_DEFAULT.ForeColor = System.Drawing.SystemColors.ControlText
		Me.IDB_DEFAULT.Location = New System.Drawing.Point(8, 160)
		Me.IDB_DEFAULT.Name = "IDB_DEFAULT"
		Me.IDB_DEFAULT.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.IDB_DEFAULT.Size = New System.Drawing.Size(88, 25)
		Me.IDB_DEFAULT.TabIndex = 9
		Me.IDB_DEFAULT.Text = "ﾃﾞﾌｫﾙﾄに戻す"
		'
		'IDC_RADIO4
		'
		Me.IDC_RADIO4.BackColor = System.Drawing.SystemColors.Control
		Me.IDC_RADIO4.Cursor = System.Windows.Forms.Cursors.Default
		Me.IDC_RADIO4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.IDC_RADIO4.Location = New System.Drawing.Point(176, 96)
		Me.IDC_RADIO4.Name = "IDC_RADIO4"
		Me.IDC_RADIO4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.IDC_RADIO4.Size = New System.Drawing.Size(65, 25)
		Me.IDC_RADIO4.TabIndex = 8
		Me.IDC_RADIO4.TabStop = True
		Me.IDC_RADIO4.Text = "CR+LF"
		'
		'IDC_RADIO3
		'
		Me.IDC_RADIO3.BackColor = System.Drawing.SystemColors.Control
		Me.IDC_RADIO3.Cursor = System.Windows.Forms.Cursors.Default
		Me.IDC_RADIO3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.IDC_RADIO3.Location = New System.Drawing.Point(128, 96)
		Me.IDC_RADIO3.Name = "IDC_RADIO3"
		Me.IDC_RADIO3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.IDC_RADIO3.Size = New System.Drawing.Size(49, 25)
		Me.IDC_RADIO3.TabIndex = 7
		Me.IDC_RADIO3.TabStop = True
		Me.IDC_RADIO3.Text = "LF"
		'
		'IDC_RADIO2
		'
		Me.IDC_RADIO2.BackColor = System.Drawing.SystemColors.Control
		Me.IDC_RADIO2.Cursor = System.Windows.Forms.Cursors.Default
		Me.IDC_RADIO2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.IDC_RADIO2.Location = New System.Drawing.Point(72, 96)
		Me.IDC_RADIO2.Name = "IDC_RADIO2"
		Me.IDC_RADIO2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.IDC_RADIO2.Size = New System.Drawing.Size(49, 25)
		Me.IDC_RADIO2.TabIndex = 6
		Me.IDC_RADIO2.TabStop = True
		Me.IDC_RADIO2.Text = "CR"
		'
		'IDC_RADIO1
		'
		Me.IDC_RADIO1.BackColor = System.Drawing.SystemColors.Control
		Me.IDC_RADIO1.Cursor = System.Windows.Forms.Cursors.Default
		Me.IDC_RADIO1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.IDC_RADIO1.Location = New System.Drawing.Point(16, 96)
		Me.IDC_RADIO1.Name = "IDC_RADIO1"
		Me.IDC_RADIO1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.IDC_RADIO1.Size = New System.Drawing.Size(57, 25)
		Me.IDC_RADIO1.TabIndex = 5
		Me.IDC_RADIO1.TabStop = True
		Me.IDC_RADIO1.Text = "無し"
		'
		'IDC_EOI
		'
		Me.IDC_EOI.BackColor = System.Drawing.SystemColors.Control
		Me.IDC_EOI.Cursor = System.Windows.Forms.Cursors.Default
		Me.IDC_EOI.ForeColor = System.Drawing.SystemColors.ControlText
		Me.IDC_EOI.Location = New System.Drawing.Point(112, 64)
		Me.IDC_EOI.Name = "IDC_EOI"
		Me.IDC_EOI.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.IDC_EOI.Size = New System.Drawing.Size(89, 25)
		Me.IDC_EOI.TabIndex = 4
		Me.IDC_EOI.Text = "EOI"
		'
		'IDE_TMOUT
		'
		Me.IDE_TMOUT.AcceptsReturn = True
		Me.IDE_TMOUT.AutoSize = False
		Me.IDE_TMOUT.BackColor = System.Drawing.SystemColors.Window
		Me.IDE_TMOUT.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.IDE_TMOUT.ForeColor = System.Drawing.SystemColors.WindowText
		Me.IDE_TMOUT.Location = New System.Drawing.Point(136, 16)
		Me.IDE_TMOUT.MaxLength = 0
		Me.IDE_TMOUT.Name = "IDE_TMOUT"
		Me.IDE_TMOUT.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.IDE_TMOUT.Size = New System.Drawing.Size(57, 25)
		Me.IDE_TMOUT.TabIndex = 1
		Me.IDE_TMOUT.Text = ""
		Me.IDE_TMOUT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(16, 64)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(73, 17)
		Me.Label3.TabIndex = 3
		Me.Label3.Text = "デリミタ設定"
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(200, 24)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(17, 25)
		Me.Label2.TabIndex = 2
		Me.Label2.Text = "秒"
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(16, 24)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(120, 25)
		Me.Label1.TabIndex = 0
		Me.Label1.Text = "GPIBﾊﾞｽﾀｲﾑｱｳﾄ時間"
		'
		'Form2
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
		Me.ClientSize = New System.Drawing.Size(251, 195)
		Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.IDB_NOSETTING, Me.IDB_SETTING, Me.IDB_DEFAULT, Me.IDC_RADIO4, Me.IDC_RADIO3, Me.IDC_RADIO2, Me.IDC_RADIO1, Me.IDC_EOI, Me.IDE_TMOUT, Me.Label3, Me.Label2, Me.Label1})
		Me.Location = New System.Drawing.Point(4, 23)
		Me.Name = "Form2"
		Me.Text = "ﾊﾟﾗﾒｰﾀ設定"
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
