''' <summary>
''' Graphic search result: three species a page. Command1 and Command2 page through the rows that
''' KensakuG1 copied into ListGSD1 and ListGSD2.
''' </summary>
Friend Class Form45
	Inherits System.Windows.Forms.Form
	Private Shared m_vb6FormDefInstance As Form45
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
	
	Public Shared Property DefInstance() As Form45
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New Form45()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As Form45)
			m_vb6FormDefInstance = Value
		End Set
	End Property
	
	''' <summary>
	''' Title and paging buttons for page GSB2 of KGnumH rows, worded as MENU45 to MENU47 word it
	''' for the mode in GF2 (3 is a family listing).
	''' </summary>
	Public Sub GTitle()
		Dim tyo As String
		Select Case GF2
			Case 1
				tyo = "ファジィー図示検索"
			Case 2
				tyo = "ＡＩ図示検索"
			Case 3
				tyo = "科名検索"
			Case Else
				tyo = "図示検索"
		End Select
		If KGnumH - (GSB2 * 3) < 1 Then
			Text = tyo + "    （残りはありません）    (" & Str(GSB2) & "/" & Str((KGnumH - 1) \ 3 + 1) & "ﾍﾟｰｼﾞ)"
		Else
			Text = tyo + "    （残り" & Str(KGnumH - (GSB2 * 3)) & "種)    (" & Str(GSB2) & "/" & Str(((KGnumH - 1) \ 3) + 1) & "ﾍﾟｰｼﾞ)"
		End If
		Command1.Visible = (GSB2 <= (KGnumH - 1) \ 3)
		Command2.Visible = (GSB2 > 1)
	End Sub
	
	''' <summary>
	''' Fills the three slots from rows 3*(GSB2-1)+1 to +3. Pictures are found as KensakuG1 finds
	''' them; slots past KGnumH are left empty.
	''' </summary>
	Private Sub GPage()
		Dim N() As Label = {Label1, Label2, Label3}
		Dim P() As Label = {Label4, Label5, Label6}
		Dim M() As PictureBox = {Image1, Image2, Image3}
		Dim i, j As Short
		Dim GB11, F As String
		System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
		For i = 0 To 2
			j = 3 * (GSB2 - 1) + 1 + i
			M(i).Image = Form40.DefInstance.Image1.Image
			N(i).Text = ""
			P(i).Text = ""
			If j <= KGnumH Then
				N(i).Text = ListGSD1(j)
				P(i).Text = SDop5(j)
				GB11 = RTrim(Mid(ListGSD2(j), 7, 24))
				For Each F In New String() {GB11 & ".GIF", GB11 & ".BMP", GB11 & ".JPG", GB11 & ".JPEG", SPRP & GB11 & ".GIF", SPRP & GB11 & ".BMP", SPRP & GB11 & ".JPG", SPRP & GB11 & ".JPEG"}
					If ExistFile(F) = True Then
						M(i).Image = System.Drawing.Bitmap.FromFile(F)
						Exit For
					End If
				Next F
			End If
		Next i
		GTitle()
		System.Windows.Forms.Cursor.Current = Cursors.Default
	End Sub
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		GSB2 = GSB2 + 1
		GPage()
	End Sub
	
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		GSB2 = GSB2 - 1
		GPage()
	End Sub
	
	''' <summary>
	''' Runs the same graphic search again with Form41's probability settings.
	''' </summary>
	Private Sub Button1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button1.Click
		Select Case GF2
			Case 1
				MDIForm1.DefInstance.MENU47_Click(MDIForm1.DefInstance.MENU47, New System.EventArgs())
			Case 2
				MDIForm1.DefInstance.MENU46_Click(MDIForm1.DefInstance.MENU46, New System.EventArgs())
			Case Else
				MDIForm1.DefInstance.MENU45_Click(MDIForm1.DefInstance.MENU45, New System.EventArgs())
		End Select
	End Sub
	
	''' <summary>
	''' A picture shows its species (PTname), a name label its feature table (KoHyo).
	''' </summary>
	Private Sub Image_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Image1.Click, Image2.Click, Image3.Click, Label1.Click, Label2.Click, Label3.Click
		Dim j As Short = 3 * (GSB2 - 1) + Val(Strings.Right(eventSender.Name, 1))
		If j > KGnumH Then Exit Sub
		Tname = RTrim(Mid(ListGSD2(j), 7, 24))
		If TypeOf eventSender Is PictureBox Then
			PTname()
		Else
			KoHyo(GF2)
		End If
	End Sub
End Class
