''' <summary>
''' 生物名検索: the name to look for; Check1 also lists names and synonyms that contain it.
''' </summary>
Friend Class Form54
	Inherits System.Windows.Forms.Form
	Private Shared m_vb6FormDefInstance As Form54
	''' <summary>
	''' The flag lets the instance that DefInstance is building register itself in the constructor.
	''' </summary>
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
	
	Public Shared Property DefInstance() As Form54
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New Form54()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As Form54)
			m_vb6FormDefInstance = Value
		End Set
	End Property
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
		' Tname is set before Sname and LIST54, which take no arguments, and the matches then
		' appear in Form54A.
		Tname = Text1.Text
		Sname()
		LIST54()
		' DefInstance hands back the same Form54A while it is open, so Show and Focus bring that
		' window forward with its refreshed list instead of opening a second one.
		Form54A.DefInstance.Show()
		Form54A.DefInstance.Focus()
		System.Windows.Forms.Cursor.Current = Cursors.Default
	End Sub
End Class
