''' <summary>
''' 科名検索: the families (KENSAKU2) and the species of the chosen family (KAMEI51).
''' </summary>
Friend Class Form51
	Inherits System.Windows.Forms.Form
	Private Shared m_vb6FormDefInstance As Form51
	Private Shared m_InitializingDefInstance As Boolean
	
	Public Sub New()
		MyBase.New()
		' Only the first registered instance is kept as the default; later New calls leave it in
		' place.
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
	
	Public Shared Property DefInstance() As Form51
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New Form51()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As Form51)
			m_vb6FormDefInstance = Value
		End Set
	End Property
	
	''' <summary>
	''' Setting SelectedIndex from code raises this handler just as a click does, and the family
	''' test relies on that to fill Label2 and List2.
	''' </summary>
	Private Sub List1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles List1.SelectedIndexChanged
		System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
		KAMEI51()
		System.Windows.Forms.Cursor.Current = Cursors.Default
	End Sub
	
	Private Sub List2_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles List2.DoubleClick
		' Characters 7 to 30 of a row are the name field; RTrim drops its padding before PTname
		' uses Tname.
		Tname = RTrim(Mid(List2.Text, 7, 24))
		PTname()
	End Sub
	
	''' <summary>
	''' The family's species as pictures in Form45. KAMEI51 sets GF2 = 3, so KensakuG1 hides the
	''' percentages.
	''' </summary>
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
		' KAMEI51 runs before KensakuG1(3), so the species list follows the family selected now
		' and GF2 is 3.
		KAMEI51()
		' When KGCheck(0) is 1, Form45 is left unshown; otherwise GTitle words the title and
		' paging buttons from GSB2 and KGnumH before the form appears.
		If CShort(KGCheck(0)) <> 1 Then
			KensakuG1(3)
			Form45.DefInstance.GTitle()
			Form45.DefInstance.Show()
			Form45.DefInstance.Focus()
		End If
		System.Windows.Forms.Cursor.Current = Cursors.Default
	End Sub
End Class
