''' <summary>
''' Species screen that PTname fills. A click on the picture shows the close-up (Qpic), and
''' Command1 opens the sheet layout.
''' </summary>
Friend Class Form42
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' The two shared fields hold the default instance and a flag that is True only while
	''' DefInstance's getter runs New.
	''' </summary>
	Private Shared m_vb6FormDefInstance As Form42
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
	
	Public Shared Property DefInstance() As Form42
		Get
			' A closed, disposed form is replaced by a fresh one whose controls start from their
			' designer values, so anything PTname put on the old form is gone.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New Form42()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As Form42)
			m_vb6FormDefInstance = Value
		End Set
	End Property
	
	Private Sub Image1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Image1.Click
		System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
		' Qpic gets the shared Tname rather than anything read from this form, so it uses whatever
		' name was stored last.
		Qpic(Tname)
	End Sub
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Form42PB.DefInstance.Show()
		Form42PB.DefInstance.Focus()
	End Sub
End Class
