''' <summary>
''' Dialog for picking one of up to eight numbered answers for the item whose index is in GB1, with
''' GSB1 giving how many choices are live and GB2 holding the pending pick. Number buttons, digit
''' keys and releases on Image1 only change GB2 and the title built from Komoku(GB1, 0), and TR and
''' Chk are not touched until Command9 runs. Command9 writes the pick as one digit at position GB1
''' of TR, updates Chk and the matching MDIForm1 menu check, closes the dialog and, when GF1 is
''' above -1, runs KENSAKU and KENSAKU1 and shows Form41. GB1, GSB1 and TR are read here but never
''' set except TR's one digit, so they must describe the item before the dialog is used, and
''' MenuItem5 seeds the title and focus from TR.
''' </summary>
Friend Class Form11
    Inherits System.Windows.Forms.Form

#Region "アップグレード ウィザードのサポート コード"
    ''' <summary>
    ''' Shared instance behind DefInstance, Nothing until the getter first runs.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As Form11
    ''' <summary>
    ''' True for the whole constructor call made by the DefInstance getter and reset right after it.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean
    ''' <summary>
    ''' Creates the form on first read and again after it has been closed and disposed, so every
    ''' handler below that goes through DefInstance acts on a live form; the setter just swaps the
    ''' held instance and leaves the old one as it is.
    ''' </summary>
    Public Shared Property DefInstance() As Form11
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New Form11()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As Form11)
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region
	
	''' <summary>
	''' Each number button only records the pending choice in GB2 and echoes it in the title; TR,
	''' Chk and the menu keep their values until Command9 confirms.
	''' </summary>
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        GB2 = 1
        DefInstance.Text = Komoku(GB1, 0) & "  1 番を選択します。"
    End Sub
	
	''' <summary>
	''' Closes without confirming, so TR, Chk and the menu keep their earlier values and no search
	''' runs, although GB2 keeps whatever was last picked.
	''' </summary>
	Private Sub Command10_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command10.Click
        DefInstance.Close()
    End Sub
	
	''' <summary>
	''' Same as Command1 for choice 2; buttons 1 to 8 differ only in the number they set.
	''' </summary>
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        GB2 = 2
        DefInstance.Text = Komoku(GB1, 0) & "  2 番を選択します。"
    End Sub
	
	Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
        GB2 = 3
        DefInstance.Text = Komoku(GB1, 0) & "  3 番を選択します。"
    End Sub
	
	Private Sub Command4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command4.Click
        GB2 = 4
        DefInstance.Text = Komoku(GB1, 0) & "  4 番を選択します。"
    End Sub
	
	Private Sub Command5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command5.Click
        GB2 = 5
        DefInstance.Text = Komoku(GB1, 0) & "  5 番を選択します。"
    End Sub
	
	Private Sub Command6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command6.Click
        GB2 = 6
        DefInstance.Text = Komoku(GB1, 0) & "  6 番を選択します。"
    End Sub
	
	Private Sub Command7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command7.Click
        GB2 = 7
        DefInstance.Text = Komoku(GB1, 0) & "  7 番を選択します。"
    End Sub
	
	Private Sub Command8_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command8.Click
        GB2 = 8
        DefInstance.Text = Komoku(GB1, 0) & "  8 番を選択します。"
    End Sub
	
	''' <summary>
	''' Confirms the pending pick for item GB1 and is the one place here that writes TR, Chk and the
	''' MDIForm1 menu check; the space key, mouse presses and MenuItem8 all reach it through
	''' PerformClick.
	''' </summary>
	Private Sub Command9_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command9.Click
        Dim F As String
		Dim TEXT1 As String
		
		'(2003/04/14)
		If GB2 = GSB1 Then GB2 = 0
		
		'(終了処理）
		TEXT1 = Strings.Right(Str(GB2), 1)
		' Str puts a space before a non-negative number, so Right(..., 1) keeps just the digit:
		' GB2 = 3 gives " 3" and then "3". The Mid statement overwrites the one character at
		' position GB1 of TR, e.g. TR = "0000000000" with GB1 = 3 becomes "0030000000". Because
		' the last live choice was turned into 0 above, picking 4 when GSB1 = 4 stores "0".
		Mid(TR, GB1, 1) = TEXT1
		' Zero, whether from the last choice or from no pick, marks the item unanswered in Chk;
		' any digit from 1 to 8 marks it answered.
		If GB2 = 0 Then
			Chk(GB1) = False
		Else
			Chk(GB1) = True
		End If
		
		'(2003/04/14)
		Select Case GB1
			' Mirrors Chk onto the menu entry for items 1 to 10; any other GB1 leaves the menus
			' unchanged.
			Case 1
                MDIForm1.DefInstance.MENU11.Checked = Chk(1)
            Case 2
                MDIForm1.DefInstance.MENU12.Checked = Chk(2)
            Case 3
                MDIForm1.DefInstance.MENU13.Checked = Chk(3)
            Case 4
                MDIForm1.DefInstance.MENU14.Checked = Chk(4)
            Case 5
                MDIForm1.DefInstance.MENU15.Checked = Chk(5)
            Case 6
                MDIForm1.DefInstance.MENU16.Checked = Chk(6)
            Case 7
                MDIForm1.DefInstance.Menu17.Checked = Chk(7)
            Case 8
                MDIForm1.DefInstance.Menu18.Checked = Chk(8)
            Case 9
                MDIForm1.DefInstance.Menu19.Checked = Chk(9)
            Case 10
                MDIForm1.DefInstance.Menu1a.Checked = Chk(10)
        End Select
        ' The dialog closes before the search, and the rest of this handler still runs after Close
        ' returns.
        DefInstance.Close()
        '(検索条件が設定されている場合）検索を行う
        If GF1 > -1 Then
            ' The wait cursor covers both search calls and goes back to the default once Form41 is
            ' shown.
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            ' Clears all twelve labels on Form41 so values from an earlier run do not carry over.
            Form41.DefInstance.Label31.Text = ""
            Form41.DefInstance.Label32.Text = ""
            Form41.DefInstance.Label33.Text = ""
            Form41.DefInstance.Label34.Text = ""
            Form41.DefInstance.Label35.Text = ""
            Form41.DefInstance.Label36.Text = ""
            Form41.DefInstance.Label37.Text = ""
            Form41.DefInstance.Label38.Text = ""
            Form41.DefInstance.Label39.Text = ""
            Form41.DefInstance.Label40.Text = ""
            Form41.DefInstance.Label5.Text = ""
            Form41.DefInstance.Label4.Text = ""
            ' GF1 picks the Form41 title: 1 gives fuzzy search, 2 gives AI search, and 0 or any
            ' other value a plain search.
            Select Case GF1
                Case 1
                    F = "ファジィー検索"
                Case 2
                    F = "ＡＩ検索"
                Case Else
                    F = "検索"
            End Select
            Form41.DefInstance.Text = F
            ' Both search routines get the same GF1 and run in this order before Form41 is shown.
            KENSAKU(GF1)
            KENSAKU1(GF1)
            Form41.DefInstance.Show()
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        End If
    End Sub
	
	Private Sub Form11_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' Digits are matched by ASCII code, 48 being "0", and any code above GSB1 + 48 is forced
        ' to 57, the code for "9", which no case handles, so keys past the live choices do
        ' nothing: with GSB1 = 5, "6" is 54 > 53 and is ignored.
        If KeyAscii > GSB1 + 48 Then KeyAscii = 57
        Select Case KeyAscii
            Case 49 ' 1
                DefInstance.Command1.Focus()
                GB2 = 1
                DefInstance.Text = Komoku(GB1, 0) & "  1 番を選択します。"
            Case 50 ' 2
                DefInstance.Command2.Focus()
                GB2 = 2
                DefInstance.Text = Komoku(GB1, 0) & "  2 番を選択します。"
            Case 51 ' 3
                DefInstance.Command3.Focus()
                GB2 = 3
                DefInstance.Text = Komoku(GB1, 0) & "  3 番を選択します。"
            Case 52 ' 4
                DefInstance.Command4.Focus()
                GB2 = 4
                DefInstance.Text = Komoku(GB1, 0) & "  4 番を選択します。"
            Case 53 '5
                DefInstance.Command5.Focus()
                GB2 = 5
                DefInstance.Text = Komoku(GB1, 0) & "  5 番を選択します。"
            Case 54 '6
                DefInstance.Command6.Focus()
                GB2 = 6
                DefInstance.Text = Komoku(GB1, 0) & "  6 番を選択します。"
            Case 55 '7
                DefInstance.Command7.Focus()
                GB2 = 7
                DefInstance.Text = Komoku(GB1, 0) & "  7 番を選択します。"
            Case 56 '8
                DefInstance.Command8.Focus()
                GB2 = 8
                DefInstance.Text = Komoku(GB1, 0) & "  8 番を選択します。"
            ' Space confirms through Command9, so a digit followed by space selects and commits
            ' just as the buttons do.
            Case 32 '　　'確認
                DefInstance.Command9.PerformClick()
        End Select
        '... if the keyascii is 0, then stop the sound
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
	
	Private Sub Form11_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' KeyPreview lets Form11_KeyPress see digit and space keys even while a button has focus.
        KeyPreview = True
    End Sub
	
	''' <summary>
	''' Mouse down never selects; each branch clicks Command9 only if GB2 already equals that
	''' branch's choice. MouseUp, which follows, is where GB2 is set, so a press commits only when
	''' an earlier release picked that same choice.
	''' </summary>
	Private Sub Image1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Image1.MouseDown

        ' Button is 1 for left and 2 for right (MouseButtons.Right is twice MouseButtons.Left).
        Dim Button As Short = eventArgs.Button \ MouseButtons.Left
        Dim X As Single = eventArgs.X
        Dim Y As Single = eventArgs.Y

        If Button = 1 And GB2 Then
            ' Y picks the top row, choices 1 to 4, or the bottom row, choices 5 to 8, and X then
            ' picks the column within it.
            Select Case Y
                Case Is < 175
                    Select Case X
                        Case Is < CSng(140 And X > 5)
                            If GB2 = 1 Then DefInstance.Command9.PerformClick()
                        Case Is < CSng(290 And X > 155)
                            If GB2 = 2 Then DefInstance.Command9.PerformClick()
                        Case Is < CSng(440 And X > 305)
                            If GB2 = 3 Then DefInstance.Command9.PerformClick()
                        Case Is < CSng(590 And X > 455)
                            If GB2 = 4 Then DefInstance.Command9.PerformClick()
                    End Select
                Case Is < CSng(330 And Y > 180)
                    Select Case X
                        Case Is < CSng(140 And X > 5)
                            If GB2 = 5 Then DefInstance.Command9.PerformClick()
                        Case Is < CSng(290 And X > 155)
                            If GB2 = 6 Then DefInstance.Command9.PerformClick()
                        Case Is < CSng(440 And X > 305)
                            If GB2 = 7 Then DefInstance.Command9.PerformClick()
                        Case Is < CSng(590 And X > 455)
                            If GB2 = 8 Then DefInstance.Command9.PerformClick()
                    End Select
            End Select
        End If
    End Sub
	
	''' <summary>
	''' A left release picks a choice with the same row and column layout as MouseDown and does what
	''' the matching number button does. Choices 1 to 3 are always taken, while 4 to 8 are taken
	''' only when GSB1 is at least that number, so areas past the live choices do nothing.
	''' </summary>
	Private Sub Image1_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Image1.MouseUp
        Dim Button As Short = eventArgs.Button \ MouseButtons.Left
        Dim X As Single = eventArgs.X
        Dim Y As Single = eventArgs.Y
        If Button = 1 Then
            Select Case Y
                Case Is < 175
                    Select Case X
                        Case Is < CSng(140 And X > 5)
                            DefInstance.Command1.Focus()
                            GB2 = 1
                            DefInstance.Text = Komoku(GB1, 0) & "  1 番を選択します。"
                        Case Is < CSng(290 And X > 155)
                            DefInstance.Command2.Focus()
                            GB2 = 2
                            DefInstance.Text = Komoku(GB1, 0) & "  2 番を選択します。"
                        Case Is < CSng(440 And X > 305)
                            DefInstance.Command3.Focus()
                            GB2 = 3
                            DefInstance.Text = Komoku(GB1, 0) & "  3 番を選択します。"
                        Case Is < CSng(590 And X > 455)
                            If GSB1 >= 4 Then
                                DefInstance.Command4.Focus()
                                GB2 = 4
                                DefInstance.Text = Komoku(GB1, 0) & "  4 番を選択します。"
                            End If
                    End Select
                Case Is < CSng(330 And Y > 180)
                    Select Case X
                        Case Is < CSng(140 And X > 5)
                            If GSB1 >= 5 Then
                                DefInstance.Command5.Focus()
                                GB2 = 5
                                DefInstance.Text = Komoku(GB1, 0) & "  5 番を選択します。"
                            End If
                        Case Is < CSng(290 And X > 155)
                            If GSB1 >= 6 Then
                                DefInstance.Command6.Focus()
                                GB2 = 6
                                DefInstance.Text = Komoku(GB1, 0) & "  6 番を選択します。"
                            End If
                        Case Is < CSng(440 And X > 305)
                            If GSB1 >= 7 Then
                                DefInstance.Command7.Focus()
                                GB2 = 7
                                DefInstance.Text = Komoku(GB1, 0) & "  7 番を選択します。"
                            End If
                        Case Is < CSng(590 And X > 455)
                            If GSB1 >= 8 Then
                                DefInstance.Command8.Focus()
                                GB2 = 8
                                DefInstance.Text = Komoku(GB1, 0) & "  8 番を選択します。"
                            End If
                    End Select
            End Select
        End If
    End Sub
	
	''' <summary>
	''' Resets the dialog: the title asks the user to choose unknown when unsure, GB2 goes back to 0
	''' and focus to Command9. If TR already holds a nonzero digit for item GB1, the title shows it
	''' and focus moves to that number's button, but GB2 stays 0.
	''' </summary>
	Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        DefInstance.Text = Komoku(GB1, 0) & "  (わからない場合は無理をせずに不明を選んで下さい。）"
        GB2 = 0
        Command9.Focus()
        If Mid(TR, GB1, 1) <> "0" Then
            DefInstance.Text = Komoku(GB1, 0) & "  現在 " & Mid(TR, GB1, 1) & " 番が選択されています。"
            ' Val turns the stored character into a number; a character other than 1 to 8 matches
            ' no case and focus stays on Command9.
            Select Case CShort(Val(Mid(TR, GB1, 1)))
                Case 1
                    DefInstance.Command1.Focus()
                Case 2
                    DefInstance.Command2.Focus()
                Case 3
                    DefInstance.Command3.Focus()
                Case 4
                    DefInstance.Command4.Focus()
                Case 5
                    DefInstance.Command5.Focus()
                Case 6
                    DefInstance.Command6.Focus()
                Case 7
                    DefInstance.Command7.Focus()
                Case 8
                    DefInstance.Command8.Focus()
            End Select
        End If
    End Sub
	
	Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        ' Routes to Command10, so this menu item closes without confirming.
        DefInstance.Command10.PerformClick()
    End Sub
	
	Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        ' Routes to Command9, so this menu item confirms exactly as the button does, search
        ' included.
        DefInstance.Command9.PerformClick()
    End Sub
	
	Private Sub Image1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Image1.Click
		
	End Sub
End Class
