''' <summary>
''' Displays an image in a window sized to the image, panned by dragging with the left button and
''' zoomed with the mouse wheel. It is titled with the file name from Form72's OpenFileDialog1, the
''' pixel size and the zoom percent. Every handler reaches the form through the shared DefInstance,
''' which builds a new instance when none exists or the last one was disposed. Layout fits Image1 to
''' the form width and wraps the form around it unless OverUpCheck is set or QCheck suppresses it.
''' The wheel handler scales the form around the cursor until it reaches the system maximum track
''' width, then sets OverUpCheck and scales only Image1 until it fits again.
''' </summary>
Friend Class Form43b
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Grab point set on MouseDown and compared against each MouseMove position.
	''' </summary>
	Private pintDownX As Integer 'picture1描画開始時のイベント内の値を記憶
	Private pintDownY As Integer
	Private Shared m_vb6FormDefInstance As Form43b
	Private Shared m_InitializingDefInstance As Boolean
	
	''' <summary>
	''' Registers itself as the default instance only when built by DefInstance or when this type
	''' declares the entry point. A failed reflection lookup is caught and ignored.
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
	''' The getter recreates the form after it is disposed, so closing it and reopening through
	''' DefInstance gives a new window.
	''' </summary>
	Public Shared Property DefInstance() As Form43b
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New Form43b()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As Form43b)
			m_vb6FormDefInstance = Value
		End Set
	End Property
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Form43b.DefInstance.Close()
	End Sub
	
	Private Sub Form43b_Layout(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
		Dim iw, ih, pw As Integer
		
		' QCheck True skips all fitting and title updates for this layout pass.
		If QCheck = True Then Exit Sub
		
		
		iw = Form43b.DefInstance.Image1.Image.Width
		ih = Form43b.DefInstance.Image1.Image.Height
		
		Form43b.DefInstance.Image1.SizeMode = PictureBoxSizeMode.Zoom
		
		' A 1000×750 image in a 516-wide form: Image1 becomes 500 wide and 500*750/1000 = 375
		' high, and the form becomes 516×414.
		If OverUpCheck = False Then
			Form43b.DefInstance.Image1.Width = Form43b.DefInstance.Width - 16
			Form43b.DefInstance.Image1.Height = ((Form43b.DefInstance.Width - 16) * ih) / iw
			Form43b.DefInstance.Show()
			
			' A maximized or minimized form keeps its size, and only Image1 is refitted.
			If Me.WindowState = System.Windows.Forms.FormWindowState.Normal Then
				Form43b.DefInstance.Width = Form43b.DefInstance.Image1.Width + 16
				Form43b.DefInstance.Height = Form43b.DefInstance.Image1.Height + 39
			End If
		Else
			' In oversize mode Image1 keeps the size set by the wheel handler.
			Form43b.DefInstance.Show()
		End If
		
		' Zoom percent of shown width to source width. For example, 1200 shown of 800 gives 150.
		pw = 100 * Form43b.DefInstance.Image1.Width / Form43b.DefInstance.Image1.Image.Width
		' The caption takes only the file name part of the path chosen in Form72's open dialog,
		' followed by Str-formatted sizes, which carry a leading space.
		Form43b.DefInstance.Text = System.IO.Path.GetFileName(Form72.DefInstance.OpenFileDialog1.FileName) & " " & Str(Form43b.DefInstance.Image1.Image.Width) & "×" & Str(Form43b.DefInstance.Image1.Image.Height) & " " & "　　" & pw & "%"
	End Sub
	
	Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
		Form43b.DefInstance.Close()
	End Sub
	
	Private Sub Picture_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Image1.MouseDown
		pintDownX = e.X
		pintDownY = e.Y
		' The hand cursor lasts until MouseUp restores the default.
		Image1.Cursor = System.Windows.Forms.Cursors.Hand
	End Sub
	
	Private Sub Image1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Image1.MouseMove
		If e.Button = System.Windows.Forms.MouseButtons.Left Then
			' Because e.X is measured from Image1, which moves with each step, the delta from the
			' grab point gives the distance the image must shift to stay under the cursor.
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
		' Screen position of the cursor, used as the anchor that stays fixed while the form is
		' scaled.
		Dim p As Point = Form43b.DefInstance.Image1.PointToScreen(e.Location)
		
		
		' A positive delta zooms in by 10%. Any other delta zooms out by 10%.
		If e.Delta > 0 Then
			r = 1.1
		Else
			r = 0.9
		End If
		x = p.X - Form43b.DefInstance.Left
		y = p.Y - Form43b.DefInstance.Top
		
		' Zooming in at the system maximum track width sets OverUpCheck, so the image grows inside
		' the form.
		If Form43b.DefInstance.Width = SystemInformation.MaxWindowTrackSize.Width Then
			If e.Delta > 0 Then
				OverUpCheck = True
			ElseIf e.Delta < 0 Then 
				Form43b.DefInstance.Width = Form43b.DefInstance.Width
			End If
			
		End If
		
		
		' Zooming out at the system minimum track width returns at once.
		If Form43b.DefInstance.Width = SystemInformation.MinWindowTrackSize.Width Then
			If e.Delta < 0 Then
				Exit Sub
			ElseIf e.Delta > 0 Then 
				Form43b.DefInstance.Width = Form43b.DefInstance.Width
			End If
			
		End If
		
		Form43b.DefInstance.Image1.SizeMode = PictureBoxSizeMode.Zoom
		Form43b.DefInstance.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
		
		If OverUpCheck = False Then
			' Single products are rounded back into the Integer sizes.
			Form43b.DefInstance.Width = Form43b.DefInstance.Width * r
			Form43b.DefInstance.Height = Form43b.DefInstance.Height * r
			
			' The anchor offset is scaled with the form. For example, with the cursor at 500 and
			' Top or Left 300, r=0.9 gives 500-180 = 320.
			Form43b.DefInstance.Left = p.X - (x * r)
			Form43b.DefInstance.Top = p.Y - (y * r)
			
		Else
			' While OverUpCheck is set, the form size stays fixed and only Image1 is rescaled.
			Form43b.DefInstance.Image1.Width = Form43b.DefInstance.Image1.Width * r
			Form43b.DefInstance.Image1.Height = Form43b.DefInstance.Image1.Height * r
			
			' When Image1 is narrower than the maximum track width, the form is rewrapped with the
			' Layout margins and OverUpCheck is cleared.
			If Form43b.DefInstance.Image1.Width < SystemInformation.MaxWindowTrackSize.Width Then
				Form43b.DefInstance.Width = Form43b.DefInstance.Image1.Width + 16
				Form43b.DefInstance.Height = Form43b.DefInstance.Image1.Height + 39
				OverUpCheck = False
			End If
			
		End If
		
		Dim pw As Integer
		' Recomputes the percent and title exactly as Layout does, so the caption tracks each
		' wheel step.
		pw = 100 * Form43b.DefInstance.Image1.Width / Form43b.DefInstance.Image1.Image.Width
		Form43b.DefInstance.Text = System.IO.Path.GetFileName(Form72.DefInstance.OpenFileDialog1.FileName) & " " & Str(Form43b.DefInstance.Image1.Image.Width) & "×" & Str(Form43b.DefInstance.Image1.Image.Height) & " " & "　　" & pw & "%"
	End Sub
	
	Private Sub Image1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Image1.MouseUp
		Image1.Cursor = System.Windows.Forms.Cursors.Default
	End Sub
	
	Private Sub Image1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Image1.Click
		
	End Sub
	
	Private Sub ContextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenu1.Popup
		
	End Sub
End Class
