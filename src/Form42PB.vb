''' <summary>
''' Sheet layout of the species picture (Image1), the close-up (Image2), the title (Picture3) and
''' Picture4. The boxes start from the layout defaults that MAIN sets.
''' </summary>
Friend Class Form42PB
	Inherits System.Windows.Forms.Form
	Private Shared m_vb6FormDefInstance As Form42PB
	Private Shared m_InitializingDefInstance As Boolean
	
	Public Sub New()
		MyBase.New()
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				Try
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
	
	Public Shared Property DefInstance() As Form42PB
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New Form42PB()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As Form42PB)
			m_vb6FormDefInstance = Value
		End Set
	End Property
	
	Private Sub Form42PB_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Text1.Text = CStr(PA1)
		Text2.Text = CStr(PAL2)
		Text3.Text = CStr(PAT3)
		Text6.Text = CStr(PB1)
		Text7.Text = CStr(PBL2)
		Text8.Text = CStr(PBT3)
		Text11.Text = Tname
		Text14.Text = CStr(PTiL)
		Text15.Text = CStr(PTiT)
		Text16.Text = CStr(PXTok)
		Picture4.Left = PLTok
		Picture4.Top = PTTok
	End Sub
	
	''' <summary>
	''' Font for the title.
	''' </summary>
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Pfont()
	End Sub
	
	''' <summary>
	''' Places the title, both pictures and Picture4 from the boxes.
	''' </summary>
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		PfontTL()
		Pimage()
		PTimage()
	End Sub
End Class
