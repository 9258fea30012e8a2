''' <summary>
''' Matches of 生物名検索 (Sname, LIST54).
''' </summary>
Friend Class Form54A
	Inherits System.Windows.Forms.Form
	Private Shared m_vb6FormDefInstance As Form54A
	Private Shared m_InitializingDefInstance As Boolean
	
	Public Sub New()
		MyBase.New()
		' The constructor registers itself only when no default is held and either DefInstance is
		' building it or this class declares the entry point.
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
	
	Public Shared Property DefInstance() As Form54A
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New Form54A()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As Form54A)
			m_vb6FormDefInstance = Value
		End Set
	End Property
	
	Private Sub List1_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles List1.DoubleClick
		' Mid counts from 1, so Mid(text, 7, 24) takes the name field and RTrim removes its
		' padding; with no selection Text is empty, and Tname becomes an empty string.
		Tname = RTrim(Mid(List1.Text, 7, 24))
		PTname()
	End Sub
End Class
