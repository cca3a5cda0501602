<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class R6552
#Region "Windows Form Designer generated code"
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        InitializeComponent()

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents U2GPIBAX As AxU2GPIBAXLib.AxU2GPIBAX

    Public WithEvents EndR6552 As System.Windows.Forms.Button
    Public WithEvents OK As System.Windows.Forms.Button
    Public WithEvents Counter As System.Windows.Forms.TextBox
    Public WithEvents INIT As System.Windows.Forms.Button
    Public WithEvents GpibAdrs As System.Windows.Forms.TextBox
    Public WithEvents MyAdrs As System.Windows.Forms.TextBox
    Public WithEvents IDS_STATUS As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents MyGPIB As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(R6552))
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.U2GPIBAX = New AxU2GPIBAXLib.AxU2GPIBAX
		Me.EndR6552 = New System.Windows.Forms.Button
		Me.OK = New System.Windows.Forms.Button
		Me.Counter = New System.Windows.Forms.TextBox
		Me.INIT = New System.Windows.Forms.Button
		Me.GpibAdrs = New System.Windows.Forms.TextBox
		Me.MyAdrs = New System.Windows.Forms.TextBox
		Me.IDS_STATUS = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.MyGPIB = New System.Windows.Forms.Label
		Me.SuspendLayout()
		Me.ToolTip1.Active = True
		CType(Me.U2GPIBAX, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Text = "R6552"
		Me.ClientSize = New System.Drawing.Size(240, 170)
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
		Me.Name = "R6552"
		Me.U2GPIBAX.OcxState = CType(resources.GetObject("U2GPIBAX.OcxState"), System.Windows.Forms.AxHost.State)
		Me.U2GPIBAX.Size = New System.Drawing.Size(41, 41)
		Me.U2GPIBAX.Location = New System.Drawing.Point(176, 32)
		Me.U2GPIBAX.TabIndex = 8
		Me.U2GPIBAX.Visible = False
		Me.U2GPIBAX.Name = "U2GPIBAX"
		Me.EndR6552.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.EndR6552.Text = "終了"
		Me.EndR6552.Size = New System.Drawing.Size(65, 25)
		Me.EndR6552.Location = New System.Drawing.Point(160, 136)
		Me.EndR6552.TabIndex = 5
		Me.EndR6552.BackColor = System.Drawing.SystemColors.Control
		Me.EndR6552.CausesValidation = True
		Me.EndR6552.Enabled = True
		Me.EndR6552.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EndR6552.Cursor = System.Windows.Forms.Cursors.Default
		Me.EndR6552.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EndR6552.TabStop = True
		Me.EndR6552.Name = "EndR6552"
		Me.OK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.OK.Text = "計測"
		Me.OK.Size = New System.Drawing.Size(65, 25)
		Me.OK.Location = New System.Drawing.Point(88, 136)
		Me.OK.TabIndex = 4
		Me.OK.BackColor = System.Drawing.SystemColors.Control
		Me.OK.CausesValidation = True
		Me.OK.Enabled = True
		Me.OK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.OK.Cursor = System.Windows.Forms.Cursors.Default
		Me.OK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.OK.TabStop = True
		Me.OK.Name = "OK"
		Me.Counter.AutoSize = False
		Me.Counter.Size = New System.Drawing.Size(153, 25)
		Me.Counter.Location = New System.Drawing.Point(8, 72)
		Me.Counter.TabIndex = 3
		Me.Counter.AcceptsReturn = True
		Me.Counter.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		Me.Counter.BackColor = System.Drawing.SystemColors.Window
		Me.Counter.CausesValidation = True
		Me.Counter.Enabled = True
		Me.Counter.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Counter.HideSelection = True
		Me.Counter.ReadOnly = False
		Me.Counter.MaxLength = 0
		Me.Counter.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Counter.Multiline = False
		Me.Counter.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Counter.ScrollBars = System.Windows.Forms.ScrollBars.None
		Me.Counter.TabStop = True
		Me.Counter.Visible = True
		Me.Counter.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Counter.Name = "Counter"
		Me.INIT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.INIT.Text = "ｲﾆｼｬﾗｲｽﾞ"
		Me.INIT.Size = New System.Drawing.Size(65, 25)
		Me.INIT.Location = New System.Drawing.Point(16, 136)
		Me.INIT.TabIndex = 2
		Me.INIT.BackColor = System.Drawing.SystemColors.Control
		Me.INIT.CausesValidation = True
		Me.INIT.Enabled = True
		Me.INIT.ForeColor = System.Drawing.SystemColors.ControlText
		Me.INIT.Cursor = System.Windows.Forms.Cursors.Default
		Me.INIT.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.INIT.TabStop = True
		Me.INIT.Name = "INIT"
		Me.GpibAdrs.AutoSize = False
		Me.GpibAdrs.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.GpibAdrs.Size = New System.Drawing.Size(33, 18)
		Me.GpibAdrs.Location = New System.Drawing.Point(112, 11)
		Me.GpibAdrs.TabIndex = 1
		Me.GpibAdrs.Text = "3"
		Me.GpibAdrs.AcceptsReturn = True
		Me.GpibAdrs.BackColor = System.Drawing.SystemColors.Window
		Me.GpibAdrs.CausesValidation = True
		Me.GpibAdrs.Enabled = True
		Me.GpibAdrs.ForeColor = System.Drawing.SystemColors.WindowText
		Me.GpibAdrs.HideSelection = True
		Me.GpibAdrs.ReadOnly = False
		Me.GpibAdrs.MaxLength = 0
		Me.GpibAdrs.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.GpibAdrs.Multiline = False
		Me.GpibAdrs.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GpibAdrs.ScrollBars = System.Windows.Forms.ScrollBars.None
		Me.GpibAdrs.TabStop = True
		Me.GpibAdrs.Visible = True
		Me.GpibAdrs.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.GpibAdrs.Name = "GpibAdrs"
		Me.MyAdrs.AutoSize = False
		Me.MyAdrs.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.MyAdrs.BackColor = System.Drawing.SystemColors.Menu
		Me.MyAdrs.Size = New System.Drawing.Size(33, 18)
		Me.MyAdrs.Location = New System.Drawing.Point(112, 40)
		Me.MyAdrs.ReadOnly = True
		Me.MyAdrs.TabIndex = 0
		Me.MyAdrs.AcceptsReturn = True
		Me.MyAdrs.CausesValidation = True
		Me.MyAdrs.Enabled = True
		Me.MyAdrs.ForeColor = System.Drawing.SystemColors.WindowText
		Me.MyAdrs.HideSelection = True
		Me.MyAdrs.MaxLength = 0
		Me.MyAdrs.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.MyAdrs.Multiline = False
		Me.MyAdrs.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.MyAdrs.ScrollBars = System.Windows.Forms.ScrollBars.None
		Me.MyAdrs.TabStop = True
		Me.MyAdrs.Visible = True
		Me.MyAdrs.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.MyAdrs.Name = "MyAdrs"
		Me.IDS_STATUS.Size = New System.Drawing.Size(225, 17)
		Me.IDS_STATUS.Location = New System.Drawing.Point(8, 112)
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
		Me.IDS_STATUS.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.IDS_STATUS.Name = "IDS_STATUS"
		Me.Label5.Text = "R6552    GPIBｱﾄﾞﾚｽ"
		Me.Label5.Size = New System.Drawing.Size(73, 25)
		Me.Label5.Location = New System.Drawing.Point(24, 8)
		Me.Label5.TabIndex = 7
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
		Me.MyGPIB.Text = "USB-GPIB  GPIBｱﾄﾞﾚｽ"
		Me.MyGPIB.Size = New System.Drawing.Size(73, 25)
		Me.MyGPIB.Location = New System.Drawing.Point(24, 40)
		Me.MyGPIB.TabIndex = 6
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
		Me.Controls.Add(U2GPIBAX)
		Me.Controls.Add(EndR6552)
		Me.Controls.Add(OK)
		Me.Controls.Add(Counter)
		Me.Controls.Add(INIT)
		Me.Controls.Add(GpibAdrs)
		Me.Controls.Add(MyAdrs)
		Me.Controls.Add(IDS_STATUS)
		Me.Controls.Add(Label5)
		Me.Controls.Add(MyGPIB)
		CType(Me.U2GPIBAX, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
End Class
