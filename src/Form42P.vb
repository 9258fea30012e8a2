''' <summary>
''' Never shown: Pfont sets the title on the autosized Label1 to measure it.
''' </summary>
Friend Class Form42P
	Inherits System.Windows.Forms.Form
	Private Shared m_vb6FormDefInstance As Form42P
	Private Shared m_InitializingDefInstance As Boolean
	
	Public Sub New()
		MyBase.New()
		' Only an instance built by DefInstance, or one whose class declares the entry point,
		' becomes the shared default; any other New leaves it unregistered.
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
	
	Public Shared Property DefInstance() As Form42P
		Get
			' A disposed default is replaced here, so callers never get a form whose controls are
			' gone.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New Form42P()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As Form42P)
			m_vb6FormDefInstance = Value
		End Set
	End Property

End Class
