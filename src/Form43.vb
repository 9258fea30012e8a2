''' <summary>
''' Shows an image in a resizable window that is sized to fit the image, with drag-to-pan and
''' mouse-wheel zoom. Every handler goes through the shared DefInstance, which creates the form on
''' first use or after it has been disposed. Layout fits Image1 to the form width at the image's
''' aspect ratio and then sizes the form around it, unless the QCheck flag stops it. The wheel
''' handler scales the whole form around the cursor. Once the form reaches the system maximum track
''' width, it sets OverUpCheck and scales only Image1 inside the form. Both paths write the same
''' title of Tname, pixel size and zoom percent.
''' </summary>
Friend Class Form43
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Read by MouseMove as the grab point, in Image1 coordinates, while the left button is held.
	''' </summary>
	Private pintDownX As Integer 'picture1描画開始時のイベント内の値を記憶
	Private pintDownY As Integer
	Private Shared m_vb6FormDefInstance As Form43
	Private Shared m_InitializingDefInstance As Boolean
	
	''' <summary>
	''' The new form becomes the default instance only when DefInstance is building it or when this
	''' form type declares the assembly entry point. An exception from the reflection lookup is
	''' swallowed, which leaves no default instance.
	''' </summary>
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
	
	''' <summary>
	''' The flag set around New tells the constructor to register itself. A disposed instance is
	''' replaced, so after Close the next access yields a fresh form.
	''' </summary>
	Public Shared Property DefInstance() As Form43
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New Form43()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As Form43)
			m_vb6FormDefInstance = Value
		End Set
	End Property
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Form43.DefInstance.Close()
	End Sub
	
	Private Sub Form43_Layout(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
		Dim iw, ih, pw As Integer
		
		' While QCheck is True, layout changes leave the image and the form size untouched.
		If QCheck = True Then Exit Sub
		
		
		iw = Form43.DefInstance.Image1.Image.Width
		ih = Form43.DefInstance.Image1.Image.Height
		
		Form43.DefInstance.Image1.SizeMode = PictureBoxSizeMode.Zoom
		
		' Image1 takes the form width minus 16 and keeps the image ratio. For example, a 1000×750
		' image in a 516-wide form gives 500×375, and the form then becomes 516×414.
		If OverUpCheck = False Then
			Form43.DefInstance.Image1.Width = Form43.DefInstance.Width - 16
			Form43.DefInstance.Image1.Height = ((Form43.DefInstance.Width - 16) * ih) / iw
			Form43.DefInstance.Show()
			
			' Only a window in the normal state is resized to wrap the image, so a maximized
			' window keeps its size.
			If Me.WindowState = System.Windows.Forms.FormWindowState.Normal Then
				Form43.DefInstance.Width = Form43.DefInstance.Image1.Width + 16
				Form43.DefInstance.Height = Form43.DefInstance.Image1.Height + 39
			End If
		Else
			' While OverUpCheck is set, the wheel handler controls Image1's size, so layout only
			' shows the form.
			Form43.DefInstance.Show()
		End If
		
		' Displayed width as a percent of source width. For example, 400 shown of 800 gives 50,
		' and the Double result is rounded into the Integer.
		pw = 100 * Form43.DefInstance.Image1.Width / Form43.DefInstance.Image1.Image.Width
		' Str puts a leading space before each positive number, which spaces out the size in the
		' title.
		Form43.DefInstance.Text = Tname & Str(Form43.DefInstance.Image1.Image.Width) & "×" & Str(Form43.DefInstance.Image1.Image.Height) & " " & "　　" & pw & "%"
	End Sub
	
	Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
		Form43.DefInstance.Close()
	End Sub
	
	Private Sub Picture_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Image1.MouseDown
		pintDownX = e.X
		pintDownY = e.Y
		Image1.Cursor = System.Windows.Forms.Cursors.Hand
	End Sub
	
	Private Sub Image1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Image1.MouseMove
		If e.Button = System.Windows.Forms.MouseButtons.Left Then
			' e.X is relative to Image1, which moves with the drag, so adding the offset from the
			' grab point keeps the same image pixel under the cursor.
			Image1.Left = Image1.Left + (e.X - pintDownX)
			Image1.Top = Image1.Top + (e.Y - pintDownY)
		End If
	End Sub
	
	Public Shared ReadOnly Property MinWindowTrackSize() As System.Drawing.Size
		Get
			Return _MinWindowTrackSize
		End Get
	End Property
	Private Shared _MinWindowTrackSize As Global.System.Drawing.Size
	Public Shared ReadOnly Property MaxWindowTrackSize() As System.Drawing.Size
		Get
			Return _MaxWindowTrackSize
		End Get
	End Property
	Private Shared _MaxWindowTrackSize As Global.System.Drawing.Size
	Private Sub Image1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Image1.MouseWheel
		Dim r As Single
		Dim x, y As Single
		' Cursor position in screen coordinates. x and y below are its offset from the form's
		' top-left corner.
		Dim p As Point = Form43.DefInstance.Image1.PointToScreen(e.Location)
		
		
		' Each wheel step scales by 1.1 on a positive delta and by 0.9 otherwise, including a zero
		' delta.
		If e.Delta > 0 Then
			r = 1.1
		Else
			r = 0.9
		End If
		x = p.X - Form43.DefInstance.Left
		y = p.Y - Form43.DefInstance.Top
		
		' At the system maximum track width, zooming in switches to enlarging Image1 within the
		' form.
		If Form43.DefInstance.Width = SystemInformation.MaxWindowTrackSize.Width Then
			If e.Delta > 0 Then
				OverUpCheck = True
			ElseIf e.Delta < 0 Then 
				Form43.DefInstance.Width = Form43.DefInstance.Width
			End If
			
		End If
		
		
		' At the system minimum track width, zooming out returns without any change.
		If Form43.DefInstance.Width = SystemInformation.MinWindowTrackSize.Width Then
			If e.Delta < 0 Then
				Exit Sub
			ElseIf e.Delta > 0 Then 
				Form43.DefInstance.Width = Form43.DefInstance.Width
			End If
			
		End If
		
		Form43.DefInstance.Image1.SizeMode = PictureBoxSizeMode.Zoom
		Form43.DefInstance.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
		
		If OverUpCheck = False Then
			' Scaling the cursor offset by r and subtracting it from the cursor keeps the same
			' spot of the form under it. With the cursor at screen X 500 and Left 300, x is 200,
			' and r=1.1 moves Left to 280.
			Form43.DefInstance.Width = Form43.DefInstance.Width * r
			Form43.DefInstance.Height = Form43.DefInstance.Height * r
			
			Form43.DefInstance.Left = p.X - (x * r)
			Form43.DefInstance.Top = p.Y - (y * r)
			
		Else
			' Oversize mode: only Image1 grows or shrinks while the form keeps its size.
			Form43.DefInstance.Image1.Width = Form43.DefInstance.Image1.Width * r
			Form43.DefInstance.Image1.Height = Form43.DefInstance.Image1.Height * r
			
			' Once the image is narrower than the maximum width, the form wraps it again with the
			' same 16 and 39 margins as Layout, and form zoom resumes.
			If Form43.DefInstance.Image1.Width < SystemInformation.MaxWindowTrackSize.Width Then
				Form43.DefInstance.Width = Form43.DefInstance.Image1.Width + 16
				Form43.DefInstance.Height = Form43.DefInstance.Image1.Height + 39
				OverUpCheck = False
			End If
			
		End If
		
		Dim pw As Integer
		' Same percent and title as Layout, refreshed after every wheel step.
		pw = 100 * Form43.DefInstance.Image1.Width / Form43.DefInstance.Image1.Image.Width
		Form43.DefInstance.Text = Tname & Str(Form43.DefInstance.Image1.Image.Width) & "×" & Str(Form43.DefInstance.Image1.Image.Height) & " " & "　　" & pw & "%"
	End Sub
	
	Private Sub Image1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Image1.MouseUp
		Image1.Cursor = System.Windows.Forms.Cursors.Default
	End Sub
	
	Private Sub Image1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Image1.Click
		
	End Sub
	
	Private Sub ContextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenu1.Popup
		
	End Sub
End Class
