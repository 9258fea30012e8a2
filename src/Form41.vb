''' <summary>
''' Result list of 検索, ＡＩ検索 and ﾌｧｼﾞｨｰ検索. GF1 holds the mode of the search shown, so the
''' feature buttons, Text1 and Button1 run that search again.
''' </summary>
Friend Class Form41
	Inherits System.Windows.Forms.Form
	Private Shared m_vb6FormDefInstance As Form41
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
	
	Public Shared Property DefInstance() As Form41
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New Form41()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As Form41)
			m_vb6FormDefInstance = Value
		End Set
	End Property
	
	''' <summary>
	''' The buttons carry the feature names and those above KomokuMax are hidden, also when
	''' Form11 shows this form again after a choice.
	''' </summary>
	Private Sub Form41_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim C() As Button = {Command1, Command2, Command3, Command4, Command5, Command6, Command7, Command8, Command9, Command10}
		Dim L() As Label = {Label31, Label32, Label33, Label34, Label35, Label36, Label37, Label38, Label39, Label40}
		Dim k As Short
		For k = 1 To 10
			C(k - 1).Text = Komoku(k, 0)
			C(k - 1).Visible = (k <= KomokuMax)
			L(k - 1).Visible = (k <= KomokuMax)
		Next k
	End Sub
	
	''' <summary>
	''' Opens the choice dialog of feature k as menu item k does. The menu sets GF1 to True (-1),
	''' so the mode is put back for Form11's Command9 to run the same search again.
	''' </summary>
	Private Sub Command_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click, Command2.Click, Command3.Click, Command4.Click, Command5.Click, Command6.Click, Command7.Click, Command8.Click, Command9.Click, Command10.Click
		Dim G As Short = GF1
		Dim M() As MenuItem = {MDIForm1.DefInstance.MENU11, MDIForm1.DefInstance.MENU12, MDIForm1.DefInstance.MENU13, MDIForm1.DefInstance.MENU14, MDIForm1.DefInstance.MENU15, MDIForm1.DefInstance.MENU16, MDIForm1.DefInstance.Menu17, MDIForm1.DefInstance.Menu18, MDIForm1.DefInstance.Menu19, MDIForm1.DefInstance.Menu1a}
		M(Val(Mid(eventSender.Name, 8)) - 1).PerformClick()
		GF1 = G
	End Sub
	
	''' <summary>
	''' Runs the current search again with Text1 and the probability settings.
	''' </summary>
	Private Sub Button1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button1.Click
		System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
		KENSAKU(GF1)
		KENSAKU1(GF1)
		System.Windows.Forms.Cursor.Current = Cursors.Default
	End Sub
	
	Private Sub Text1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text1.KeyPress
		If eventArgs.KeyChar = Chr(13) Then
			eventArgs.Handled = True
			Button1_Click(Button1, New System.EventArgs())
		End If
	End Sub
	
	''' <summary>
	''' The name field of a row is positions 7 to 30.
	''' </summary>
	Private Sub List1_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles List1.DoubleClick
		Tname = RTrim(Mid(List1.Text, 7, 24))
		PTname()
	End Sub
	
	Private Sub List1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles List1.KeyPress
		If eventArgs.KeyChar = Chr(13) Then List1_DoubleClick(List1, New System.EventArgs())
	End Sub
End Class
