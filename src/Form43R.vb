''' <summary>
''' Shows one image in a resizable window through a shared default instance, which DefInstance
''' creates on first use or after disposal, and which most handlers use instead of Me. Layout fits
''' Image1 to the form width, keeps the image's aspect ratio, sizes the window around it, and writes
''' the pixel size and zoom percentage into the title. Each wheel notch scales the window by 10%
''' until its width reaches the system maximum. It then sets OverUpCheck so that Image1 grows inside
''' the window. Dragging with the left button moves Image1 by the offset from the press point.
''' </summary>
Friend Class Form43R
#Region "Windows Formsデザイナで生成されたコード "
    Private Shared m_vb6FormDefInstance As Form43R
    Private Shared m_InitializingDefInstance As Boolean
    Public Shared Property DefInstance() As Form43R
        Get
            ' A Nothing or disposed instance is replaced, and the flag set around New tells the
            ' constructor to register itself as the default instance.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New Form43R()
                m_InitializingDefInstance = False
            End If
            Return m_vb6FormDefInstance
        End Get
        Set(ByVal Value As Form43R)
            m_vb6FormDefInstance = Value
        End Set
    End Property
    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                ' Any exception from the reflection lookup is swallowed and the instance stays
                ' unregistered, so a later DefInstance call builds a new form.
                Try
                    'For the start-up form, the first instance created is the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
#End Region
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        ' Closes the shared default instance, which is this form only when it was built through
        ' DefInstance or as the start-up form.
        Form43R.DefInstance.Close()
    End Sub
#Disable Warning IDE1006 ' 命名スタイル
    Private Sub Form43R_Layout(sender As Object, e As LayoutEventArgs) Handles Me.Layout
#Enable Warning IDE1006 ' 命名スタイル
        '画像の等倍を求める
        If RCheck = False Then
            Dim MIX As Integer = DefInstance.Image1.Image.Width
            Dim MIY As Integer = DefInstance.Image1.Image.Height
            DefInstance.Image1.SizeMode = PictureBoxSizeMode.Zoom
            '上限拡大を許可していない場合
            If OverUpCheck = False Then
                '横サイズ＝フォームの横サイズ
                DefInstance.Image1.Width = Form43R.DefInstance.Width - 16
                '縦サイズ＝横サイズ×元画像の縦長さ÷元画像の横長さ
                DefInstance.Image1.Height = (Form43R.DefInstance.Width - 16) * MIY / MIX
                'ウインドウジサイズ変更
                If Me.WindowState = FormWindowState.Normal Then
                    ' With the form 816 wide and a 600×400 image, Image1 becomes 800 by 533
                    ' (533.33 rounded on Integer assignment) and the window 816 by 572. The wheel
                    ' handler uses the same 16 and 39 offsets.
                    DefInstance.Width = Form43R.DefInstance.Image1.Width + 16
                    DefInstance.Height = Form43R.DefInstance.Image1.Height + 39
                End If
            End If
            '拡大率を求めて表示する
            Dim HB As Integer = 100 * DefInstance.Image1.Width / DefInstance.Image1.Image.Width
            ' HB is the shown width as a percentage of the native width, rounded, so 800 of 600
            ' gives 133. Str puts a space before each non-negative number.
            DefInstance.Text = Tname + Str(DefInstance.Image1.Image.Width) + "×" + Str(DefInstance.Image1.Image.Height) + " 　　" + CStr(HB) + "%"
        End If
    End Sub

    Private Sub MenuItem1_Click(sender As Object, e As EventArgs)
        DefInstance.Close()
    End Sub
    Private pintDownX As Integer
    Private pintDownY As Integer
    ''' <summary>
    ''' Saves the press point in Image1's client coordinates as the drag anchor for MouseMove.
    ''' </summary>
    Private Sub Picture_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Image1.MouseDown
        pintDownX = e.X
        pintDownY = e.Y
    End Sub
    Private Sub Image1_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Image1.MouseMove

        ' マウスのボタンが押されていない場合
        If Not e.Button = MouseButtons.Left Then
            Exit Sub
        End If

        ' 座標計算と座標設定
        Dim mX As Integer = Image1.Left + (e.X - pintDownX)
        ' e is relative to Image1, which moves with the cursor, so adding the offset keeps the
        ' grabbed point under the cursor. An anchor at (10,10) and a move to (15,12) shift Image1
        ' 5 right and 2 down.
        Form43R.DefInstance.Image1.Left = mX
        Dim mY As Integer = Image1.Top + (e.Y - pintDownY)
        Form43R.DefInstance.Image1.Top = mY

    End Sub

    Private Shared _MinWindowTrackSize As Size
    Public Shared ReadOnly Property MinWindowTrackSize() As Size
        Get
            Return _MinWindowTrackSize
        End Get
    End Property
    Private Shared _MaxWindowTrackSize As Size
    Public Shared ReadOnly Property MaxWindowTrackSize() As Size
        Get
            Return _MaxWindowTrackSize
        End Get
    End Property

    Private Sub Image1_MouseWheel(sender As Object, e As MouseEventArgs) Handles Image1.MouseWheel
        Dim RB As Single
        'ホイールを奧にまわすか手前に回すかで倍率を変更
        If e.Delta > 0 Then
            RB = 1.1
        Else
            RB = 0.9
        End If
        Dim P As Point = DefInstance.Image1.PointToScreen(e.Location)
        ' OHx and OHy are the cursor's offset from the form's top-left corner.
        Dim OHx As Single = P.X - DefInstance.Left
        Dim OHy As Single = P.Y - DefInstance.Top
        'フォームが最大ならば倍率を制限
        If DefInstance.Width = SystemInformation.MaxWindowTrackSize.Width Then
            If e.Delta > 0 Then
                OverUpCheck = True
            ElseIf e.Delta < 0 Then
                DefInstance.Width = DefInstance.Width
            End If
        End If
        ' Scrolling down at the system minimum width leaves without any change, including to the
        ' title.
        If DefInstance.Width = SystemInformation.MinWindowTrackSize.Width Then
            If e.Delta < 0 Then
                'ここでイベントを抜ける
                Exit Sub
            ElseIf e.Delta > 0 Then
                DefInstance.Width = DefInstance.Width
            End If
        End If
        'ピクチャー初期化
        DefInstance.Image1.SizeMode = PictureBoxSizeMode.Zoom
        'ウィンドを大きくするためにボーダーを変更して
        DefInstance.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
        '上限拡大を許可していない場合
        If OverUpCheck = False Then
            'フォームのウイスドウを拡大して
            DefInstance.Width = DefInstance.Width * RB
            DefInstance.Height = DefInstance.Height * RB
            'フォームの表示位置を調整します
            DefInstance.Left = P.X - (OHx * RB)
            DefInstance.Top = P.Y - (OHy * RB)
        Else
            '上限を超えて画像を拡大するためピクチャーボックスを大きくする
            DefInstance.Image1.Width = DefInstance.Image1.Width * RB
            DefInstance.Image1.Height = DefInstance.Image1.Height * RB

            ' Once the enlarged picture is narrower than the maximum track width, the window is
            ' fitted around it with Layout's margins and window scaling resumes.
            If DefInstance.Image1.Width < SystemInformation.MaxWindowTrackSize.Width Then
                'フォームを新ピクチャーボックに合わせて再配置
                DefInstance.Width = DefInstance.Image1.Width + 16
                DefInstance.Height = DefInstance.Image1.Height + 39
                OverUpCheck = False
            End If
        End If



        '拡大率を求めて表示する
        Dim HB As Integer = 100 * DefInstance.Image1.Width / DefInstance.Image1.Image.Width
        DefInstance.Text = Tname + Str(DefInstance.Image1.Image.Width) + "×" + Str(DefInstance.Image1.Image.Height) + " 　　" + CStr(HB) + "%"
    End Sub

    Private Sub 画像表示終了EToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 画像表示終了EToolStripMenuItem.Click
        DefInstance.Close()
    End Sub

    Private Sub Form43R_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
