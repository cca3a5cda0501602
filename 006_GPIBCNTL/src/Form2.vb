' Dialog that shows and edits the shared timeout, EOI and delimiter settings held in g_tmout,
' g_eoi and g_delm. On load it copies those globals into the text box, check box and four radio
' buttons. The setting button reads the controls back, stores them in the globals, and passes them
' to gp_tmout and gp_delm. The default button resets both the gp_ calls and the globals, and the
' remaining button just closes.
Option Strict Off
Option Explicit On
Friend Class Form2
	Inherits System.Windows.Forms.Form

	Private Shared m_vb6FormDefInstance As Form2
	Private Shared m_InitializingDefInstance As Boolean

	Public Sub New()
		MyBase.New()
		' The form becomes the shared default instance only if DefInstance is building it or its
		' type declares the program entry point; a reflection failure is ignored.
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				Try
					'スタートアップ フォームについては、最初に作成されたインスタンスが既定インスタンスになります。
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		'この呼び出しは、Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub

	Public Shared Property DefInstance() As Form2
		Get
			' A disposed form cannot be shown again, so a fresh one is built, with the flag
			' telling the constructor to adopt it.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New Form2()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As Form2)
			m_vb6FormDefInstance = Value
		End Set
	End Property
	
	Private Sub Form2_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		IDE_TMOUT.Text = Str(g_tmout)
		If (g_eoi = &H800) Then
			IDC_EOI.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			IDC_EOI.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		' Any delimiter other than &H400, 13 or 10 selects the fourth radio button, including the
		' &H200 that the setting button stores.
		If (g_delm = &H400) Then
			IDC_RADIO1.Checked = True
		ElseIf (g_delm = 13) Then 
			IDC_RADIO2.Checked = True
		ElseIf (g_delm = 10) Then 
			IDC_RADIO3.Checked = True
		Else
			IDC_RADIO4.Checked = True
		End If
	End Sub
	
	Private Sub IDB_DEFAULT_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles IDB_DEFAULT.Click
		Call gp_tmout(10)
		Call gp_delm("t", 0)
		Call gp_delm("l", 10)
		' The settings that the window shows go back to the start values as well.
		g_tmout = 10
		' After this reset, reopening the dialog shows timeout 10, EOI checked and the third radio
		' button.
		g_eoi = &H800S
		g_delm = &HAS
		Me.Close()
	End Sub
	
	Private Sub IDB_NOSETTING_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles IDB_NOSETTING.Click
		Me.Close()
	End Sub
	
	Private Sub IDB_SETTING_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles IDB_SETTING.Click
		' Val reads only the leading number, so empty or non-numeric text gives a timeout of 0; a
		' value beyond the Short range is refused and the window stays open.
		If Val(IDE_TMOUT.Text) > Short.MaxValue Or Val(IDE_TMOUT.Text) < Short.MinValue Then
			MsgBox("タイムアウト値が範囲外です。", MsgBoxStyle.OkOnly, AppName)
			Exit Sub
		End If
		' CShort rounds a fractional entry, so 2.6 becomes 3.
		g_tmout = CShort(Val(IDE_TMOUT.Text))
		Call gp_tmout(g_tmout)
		If (IDC_EOI.CheckState = System.Windows.Forms.CheckState.Checked) Then
			g_eoi = &H800
		Else
			g_eoi = 0
		End If
		If (IDC_RADIO1.Checked = True) Then
			g_delm = &H400
		ElseIf (IDC_RADIO2.Checked = True) Then 
			g_delm = 13
		ElseIf (IDC_RADIO3.Checked = True) Then 
			g_delm = 10
		Else
			g_delm = &H200
		End If
		' Both values are merged into one argument, e.g. EOI checked with the third radio button
		' gives &H800 Or 10 = &H80A.
		Call gp_delm("b", g_eoi Or g_delm)
		Me.Close()
	End Sub
End Class
