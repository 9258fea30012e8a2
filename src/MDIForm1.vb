' Builds the main window of a species search tool. On its first activation it runs the start-up
' routines, sets the title and labels up to ten category menu items from the shared Komoku table.
' Each category item fills Form11 with that category's picture and with as many buttons as GSB11
' allows. The search items prepare Form41 or Form45 in one of three modes and record the mode in
' GF1 or GF2 before showing them. Other items clear the search conditions, open the list, import
' and help screens, or toggle the toolbar, and toolbar clicks are routed by tag to the same menu
' handlers. State shared with other forms lives in module-level variables such as Komoku,
' KomokuMax, GB1, GSB1, GSB2 and SPRP, and every other form is reached through its DefInstance.
Option Strict Off
Option Explicit On
''' <summary>
''' The form keeps almost no state of its own. Apart from HelpFileName and the default-instance
''' fields, it reads and writes shared variables and the DefInstance of other forms, so changing a
''' handler usually changes what those forms see next.
''' </summary>
Friend Class MDIForm1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Last fallback for help: Menu91_Click tries sehelp.chm in the working folder and then under
    ''' SPRP, and only when neither exists does helpindex open this page. VB names are not
    ''' case-sensitive, so helpFileName in helpindex is this field.
    ''' </summary>
    Dim HelpFileName As String = "sehelp.htm"

    ''' <summary>
    ''' Whichever instance is built first becomes the default instance. A form created with New
    ''' before anyone reads DefInstance is therefore the one the rest of the program reaches through
    ''' MDIForm1.DefInstance.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ' This check fills only an empty slot. A disposed instance left in the slot is replaced by
        ' the DefInstance getter, not here.
        If m_vb6FormDefInstance Is Nothing Then
            ' Me is stored before InitializeComponent runs, so DefInstance already returns this
            ' window while its menus are still being created.
            m_vb6FormDefInstance = Me
        End If

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub

#Region "Upgrade Support "
    ''' <summary>
    ''' Backing store for DefInstance. Because it is Shared, it holds one window for the whole
    ''' process. MENU4A_Click sets menu check marks through it, and MENU73_Click sets the window
    ''' height through it, rather than through Me.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As MDIForm1
    ''' <summary>
    ''' True only while the DefInstance getter is running the constructor, and set back to False
    ''' once New returns.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean
    ''' <summary>
    ''' Returns the one default window. It builds a new one when there is none or when the stored
    ''' one has been disposed, for example after it was closed, so a read after closing yields a new
    ''' window that has not been shown.
    ''' </summary>
    Public Shared Property DefInstance() As MDIForm1
        Get
            ' Example: after the window is closed and disposed, IsDisposed is True, so the next
            ' read builds a new MDIForm1 instead of returning the old one.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                ' The constructor registers itself only when the slot is Nothing. In the disposed
                ' case, the assignment made here is what replaces the old reference.
                m_vb6FormDefInstance = New MDIForm1()
                ' If the constructor throws, this line is not reached and the flag stays True.
                m_InitializingDefInstance = False
            End If
            ' Assigning to the property name sets the getter's return value.
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As MDIForm1)
            ' Lets other code put a chosen instance in place. Storing Nothing makes the next read
            ' build a new window.
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Activated fires every time the window gains focus, not just once. Startbigin keeps the setup
    ''' below from running more than once. A step that raises an error is skipped and setup carries
    ''' on, so Startbigin is set to 2 after the menu captions.
    ''' </summary>
    Private Sub MDIForm1_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
1:      On Error GoTo 2

        ' Any value other than 2, including the starting value, lets the block below run. Nothing
        ' in this class sets Startbigin back.
        If Startbigin = 2 Then Exit Sub

3:      MAIN()
4:      main2()
5:      main3()
6:      main4()

        ' Runs only after MAIN, main2, main3 and main4 have returned, in that order. The window
        ' title therefore comes from row 12 of Komoku as it stands after those calls, while rows 1
        ' to 10 supply the category menu captions.
        Text = Komoku(12, 0)
9:      Select Case KomokuMax
            ' Each case n captions the first n of MENU11 to Menu1a as Komoku(k, 0) plus an access
            ' key (A for the first through J for the tenth) and hides the items after n. Example:
            ' KomokuMax = 3 labels MENU11 to MENU13 as name(&A), name(&B) and name(&C), so Alt+A,
            ' Alt+B and Alt+C open them, and hides MENU14 through Menu1a. A KomokuMax of 0 or
            ' above 10 matches no case, so every item keeps its designer caption and stays
            ' visible, yet Startbigin still becomes 2.
            Case 1
11:             MENU11.Text = Komoku(1, 0) + "(&A)"
12:             MENU12.Visible = False
13:             MENU13.Visible = False
14:             MENU14.Visible = False
15:             MENU15.Visible = False
16:             MENU16.Visible = False
17:             Menu17.Visible = False
18:             Menu18.Visible = False
19:             Menu19.Visible = False
20:             Menu1a.Visible = False
21:         Case 2
22:             MENU11.Text = Komoku(1, 0) + "(&A)"
23:             MENU12.Text = Komoku(2, 0) + "(&B)"
24:             MENU13.Visible = False
25:             MENU14.Visible = False
26:             MENU15.Visible = False
27:             MENU16.Visible = False
28:             Menu17.Visible = False
29:             Menu18.Visible = False
30:             Menu19.Visible = False
31:             Menu1a.Visible = False
32:         Case 3
33:             MENU11.Text = Komoku(1, 0) + "(&A)"
34:             MENU12.Text = Komoku(2, 0) + "(&B)"
35:             MENU13.Text = Komoku(3, 0) + "(&C)"
36:             MENU14.Visible = False
37:             MENU15.Visible = False
38:             MENU16.Visible = False
39:             Menu17.Visible = False
40:             Menu18.Visible = False
41:             Menu19.Visible = False
42:             Menu1a.Visible = False

43:         Case 4
44:             MENU11.Text = Komoku(1, 0) + "(&A)"
45:             MENU12.Text = Komoku(2, 0) + "(&B)"
46:             MENU13.Text = Komoku(3, 0) + "(&C)"
47:             MENU14.Text = Komoku(4, 0) + "(&D)"
48:             MENU15.Visible = False
49:             MENU16.Visible = False
50:             Menu17.Visible = False
51:             Menu18.Visible = False
52:             Menu19.Visible = False
53:             Menu1a.Visible = False
54:         Case 5

55:             MENU11.Text = Komoku(1, 0) + "(&A)"
56:             MENU12.Text = Komoku(2, 0) + "(&B)"
57:             MENU13.Text = Komoku(3, 0) + "(&C)"
58:             MENU14.Text = Komoku(4, 0) + "(&D)"
59:             MENU15.Text = Komoku(5, 0) + "(&E)"
60:             MENU16.Visible = False
61:             Menu17.Visible = False
62:             Menu18.Visible = False
63:             Menu19.Visible = False
64:             Menu1a.Visible = False
65:         Case 6
66:             MENU11.Text = Komoku(1, 0) + "(&A)"
67:             MENU12.Text = Komoku(2, 0) + "(&B)"
68:             MENU13.Text = Komoku(3, 0) + "(&C)"
69:             MENU14.Text = Komoku(4, 0) + "(&D)"
70:             MENU15.Text = Komoku(5, 0) + "(&E)"
71:             MENU16.Text = Komoku(6, 0) + "(&F)"
72:             Menu17.Visible = False
73:             Menu18.Visible = False
74:             Menu19.Visible = False
75:             Menu1a.Visible = False
76:         Case 7
77:             MENU11.Text = Komoku(1, 0) + "(&A)"
78:             MENU12.Text = Komoku(2, 0) + "(&B)"
79:             MENU13.Text = Komoku(3, 0) + "(&C)"
80:             MENU14.Text = Komoku(4, 0) + "(&D)"
81:             MENU15.Text = Komoku(5, 0) + "(&E)"
82:             MENU16.Text = Komoku(6, 0) + "(&F)"
83:             Menu17.Text = Komoku(7, 0) + "(&G)"
84:             Menu18.Visible = False
85:             Menu19.Visible = False
86:             Menu1a.Visible = False

87:         Case 8
88:             MENU11.Text = Komoku(1, 0) + "(&A)"
89:             MENU12.Text = Komoku(2, 0) + "(&B)"
90:             MENU13.Text = Komoku(3, 0) + "(&C)"
91:             MENU14.Text = Komoku(4, 0) + "(&D)"
92:             MENU15.Text = Komoku(5, 0) + "(&E)"
93:             MENU16.Text = Komoku(6, 0) + "(&F)"
94:             Menu17.Text = Komoku(7, 0) + "(&G)"
95:             Menu18.Text = Komoku(8, 0) + "(&H)"
96:             Menu19.Visible = False
97:             Menu1a.Visible = False
98:         Case 9
99:             MENU11.Text = Komoku(1, 0) + "(&A)"
100:             MENU12.Text = Komoku(2, 0) + "(&B)"
101:             MENU13.Text = Komoku(3, 0) + "(&C)"
102:             MENU14.Text = Komoku(4, 0) + "(&D)"
103:             MENU15.Text = Komoku(5, 0) + "(&E)"
104:             MENU16.Text = Komoku(6, 0) + "(&F)"
105:             Menu17.Text = Komoku(7, 0) + "(&G)"
106:             Menu18.Text = Komoku(8, 0) + "(&H)"
107:             Menu19.Text = Komoku(9, 0) + "(&I)"
108:             Menu1a.Visible = False
109:         Case 10
110:             MENU11.Text = Komoku(1, 0) + "(&A)"
111:             MENU12.Text = Komoku(2, 0) + "(&B)"
112:             MENU13.Text = Komoku(3, 0) + "(&C)"
113:             MENU14.Text = Komoku(4, 0) + "(&D)"
114:             MENU15.Text = Komoku(5, 0) + "(&E)"
115:             MENU16.Text = Komoku(6, 0) + "(&F)"
116:             Menu17.Text = Komoku(7, 0) + "(&G)"
117:             Menu18.Text = Komoku(8, 0) + "(&H)"
118:             Menu19.Text = Komoku(9, 0) + "(&I)"
119:             Menu1a.Text = Komoku(10, 0) + "(&J)"
120:     End Select
121:         Startbigin = 2
122:     Exit Sub
2:      Resume Next

    End Sub

    ''' <summary>
    ''' Sends HELP_QUIT through WinHelp for the two names given, which tells the Windows help viewer
    ''' this program no longer needs it. The Closing event is not cancelled, so the form still
    ''' closes normally.
    ''' </summary>
    Private Sub MDIForm1_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        WinHelp(0, "SE1.HLP", HELP_QUIT, 0)
        WinHelp(0, "WinHelp", HELP_QUIT, 0)
    End Sub

    ''' <summary>
    ''' Opens category 1 in Form11. It closes Form41, titles Form11 from Komoku(1, 0), records 1 in
    ''' GB1 and GSB11(1) in GSB1, shows the matching buttons, loads the category picture, and
    ''' finally runs Cap1 and focuses Form11. Every category handler follows this sequence with its
    ''' own number n used four ways: Komoku row, GB1, GSB11 index and the S&lt;n&gt; picture name.
    ''' Adding a category means keeping all four in step. Cap1 runs only after GB1, GSB1 and the
    ''' picture are set.
    ''' </summary>
    Public Sub MENU11_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MENU11.Click
1:      On Error GoTo 75

2:      GF1 = True
3:      Cursor.Current = Cursors.WaitCursor
4:      Form41.DefInstance.Close()
5:      Form11.DefInstance.Text = Komoku(1, 0)
6:      GB1 = 1    '画面一覧を表示した科・名の番号を設定
7:      GSB1 = GSB11(1)
8:      Select Case GSB1
            ' GSB1 decides how many of Command3 to Command8 appear. A value n shows Command3 up to
            ' Command n and hides the rest, while 2 hides all six. Example: GSB1 = 5 shows
            ' Command3, Command4 and Command5 and hides Command6 to Command8. Command1 and
            ' Command2 are not touched here. A value outside 2 to 8 matches no case, so the six
            ' buttons keep whatever visibility the previous category left on Form11.
            Case 2
9:             Form11.DefInstance.Command3.Visible = False
10:             Form11.DefInstance.Command4.Visible = False
11:             Form11.DefInstance.Command5.Visible = False
12:             Form11.DefInstance.Command6.Visible = False
13:             Form11.DefInstance.Command7.Visible = False
14:             Form11.DefInstance.Command8.Visible = False
15:         Case 3
16:             Form11.DefInstance.Command3.Visible = True
17:             Form11.DefInstance.Command4.Visible = False
18:             Form11.DefInstance.Command5.Visible = False
19:             Form11.DefInstance.Command6.Visible = False
20:             Form11.DefInstance.Command7.Visible = False
21:             Form11.DefInstance.Command8.Visible = False
22:         Case 4
23:             Form11.DefInstance.Command3.Visible = True
24:             Form11.DefInstance.Command4.Visible = True
25:             Form11.DefInstance.Command5.Visible = False
26:             Form11.DefInstance.Command6.Visible = False
27:             Form11.DefInstance.Command7.Visible = False
28:             Form11.DefInstance.Command8.Visible = False
29:         Case 5
30:             Form11.DefInstance.Command3.Visible = True
31:             Form11.DefInstance.Command4.Visible = True
32:             Form11.DefInstance.Command5.Visible = True
33:             Form11.DefInstance.Command6.Visible = False
34:             Form11.DefInstance.Command7.Visible = False
35:             Form11.DefInstance.Command8.Visible = False
36:         Case 6
37:             Form11.DefInstance.Command3.Visible = True
38:             Form11.DefInstance.Command4.Visible = True
39:             Form11.DefInstance.Command5.Visible = True
40:             Form11.DefInstance.Command6.Visible = True
41:             Form11.DefInstance.Command7.Visible = False
42:             Form11.DefInstance.Command8.Visible = False

43:         Case 7
44:             Form11.DefInstance.Command3.Visible = True
45:             Form11.DefInstance.Command4.Visible = True
46:             Form11.DefInstance.Command5.Visible = True
47:             Form11.DefInstance.Command6.Visible = True
48:             Form11.DefInstance.Command7.Visible = True
49:             Form11.DefInstance.Command8.Visible = False
50:         Case 8
51:             Form11.DefInstance.Command3.Visible = True
52:             Form11.DefInstance.Command4.Visible = True
53:             Form11.DefInstance.Command5.Visible = True
54:             Form11.DefInstance.Command6.Visible = True
55:             Form11.DefInstance.Command7.Visible = True
56:             Form11.DefInstance.Command8.Visible = True
57:     End Select
58:     If ExistFile("S1.GIF") = True Then
59:         Form11.DefInstance.Image1.Image = System.Drawing.Image.FromFile("S1.GIF")
60:     ElseIf ExistFile(SPRP + "S1.GIF") = True Then
61:         Form11.DefInstance.Image1.Image = System.Drawing.Image.FromFile(SPRP + "S1.GIF")

62:     ElseIf ExistFile("S1.jpg") = True Then
63:         Form11.DefInstance.Image1.Image = System.Drawing.Image.FromFile("S1.jpg")
64:     ElseIf ExistFile(SPRP + "S1.jpg") = True Then
65:         Form11.DefInstance.Image1.Image = System.Drawing.Image.FromFile(SPRP + "S1.jpg")
66:     Else
67:         Cursor.Current = Cursors.Default
68:         MessageBox.Show("S1ファイルがロードできません", "メッセージ", MessageBoxButtons.OK)
69:         Exit Sub
70:     End If
71:     Cap1()
72:     Cursor.Current = Cursors.Default
73:     Form11.DefInstance.Focus()


74:    Exit Sub
75:     Cursor.Current = Cursors.Default
76:     MessageBox.Show("S1ファイルがロードできません", "エラーメッセージ", MessageBoxButtons.OK)
77:     Resume Next

    End Sub

    ''' <summary>
    ''' Category 2 version of MENU11_Click, using Komoku row 2, GB1 = 2, GSB11(2) and the S2
    ''' picture. The picture search order is S2.GIF in the working folder, then S2.GIF under SPRP,
    ''' then S2.jpg in those same two places, and the first file that exists is loaded. SPRP is
    ''' joined to the name by plain string concatenation, so it must end in a path separator for
    ''' these paths to point inside that folder.
    ''' </summary>
    Public Sub MENU12_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MENU12.Click
1:      On Error GoTo 75
2:      GF1 = True
3:      Cursor.Current = Cursors.WaitCursor
4:      Form41.DefInstance.Close()
5:      Form11.DefInstance.Text = Komoku(2, 0)
6:      GB1 = 2    '画面一覧を表示した科・名の番号を設定
7:      GSB1 = GSB11(2)
8:      Select Case GSB1
            ' Same button rule as the other category menus. For instance, GSB11(2) = 8 makes all
            ' six of Command3 to Command8 visible.
            Case 2
9:             Form11.DefInstance.Command3.Visible = False
10:             Form11.DefInstance.Command4.Visible = False
11:             Form11.DefInstance.Command5.Visible = False
12:             Form11.DefInstance.Command6.Visible = False
13:             Form11.DefInstance.Command7.Visible = False
14:             Form11.DefInstance.Command8.Visible = False
15:         Case 3
16:             Form11.DefInstance.Command3.Visible = True
17:             Form11.DefInstance.Command4.Visible = False
18:             Form11.DefInstance.Command5.Visible = False
19:             Form11.DefInstance.Command6.Visible = False
20:             Form11.DefInstance.Command7.Visible = False
21:             Form11.DefInstance.Command8.Visible = False
22:         Case 4
23:             Form11.DefInstance.Command3.Visible = True
24:             Form11.DefInstance.Command4.Visible = True
25:             Form11.DefInstance.Command5.Visible = False
26:             Form11.DefInstance.Command6.Visible = False
27:             Form11.DefInstance.Command7.Visible = False
28:             Form11.DefInstance.Command8.Visible = False
29:         Case 5
30:             Form11.DefInstance.Command3.Visible = True
31:             Form11.DefInstance.Command4.Visible = True
32:             Form11.DefInstance.Command5.Visible = True
33:             Form11.DefInstance.Command6.Visible = False
34:             Form11.DefInstance.Command7.Visible = False
35:             Form11.DefInstance.Command8.Visible = False
36:         Case 6
37:             Form11.DefInstance.Command3.Visible = True
38:             Form11.DefInstance.Command4.Visible = True
39:             Form11.DefInstance.Command5.Visible = True
40:             Form11.DefInstance.Command6.Visible = True
41:             Form11.DefInstance.Command7.Visible = False
42:             Form11.DefInstance.Command8.Visible = False
43:         Case 7
44:             Form11.DefInstance.Command3.Visible = True
45:             Form11.DefInstance.Command4.Visible = True
46:             Form11.DefInstance.Command5.Visible = True
47:             Form11.DefInstance.Command6.Visible = True
48:             Form11.DefInstance.Command7.Visible = True
49:             Form11.DefInstance.Command8.Visible = False
50:         Case 8
51:             Form11.DefInstance.Command3.Visible = True
52:             Form11.DefInstance.Command4.Visible = True
53:             Form11.DefInstance.Command5.Visible = True
54:             Form11.DefInstance.Command6.Visible = True
55:             Form11.DefInstance.Command7.Visible = True
56:             Form11.DefInstance.Command8.Visible = True

57:     End Select
58:     If ExistFile("S2.GIF") = True Then
59:         Form11.DefInstance.Image1.Image = System.Drawing.Image.FromFile("S2.GIF")
60:     ElseIf ExistFile(SPRP + "S2.GIF") = True Then
61:         Form11.DefInstance.Image1.Image = System.Drawing.Image.FromFile(SPRP + "S2.GIF")
62:     ElseIf ExistFile("S2.jpg") = True Then
63:         Form11.DefInstance.Image1.Image = System.Drawing.Image.FromFile("S2.jpg")
64:     ElseIf ExistFile(SPRP + "S2.jpg") = True Then
65:         Form11.DefInstance.Image1.Image = System.Drawing.Image.FromFile(SPRP + "S2.jpg")
66:     Else
67:         Cursor.Current = Cursors.Default
68:         MessageBox.Show("S2ファイルがロードできません", "メッセージ", MessageBoxButtons.OK)
69:         Exit Sub
70:     End If
71:     Cap1()
72:     Cursor.Current = Cursors.Default
73:     Form11.DefInstance.Focus()


74:    Exit Sub
75:     Cursor.Current = Cursors.Default
76:     MessageBox.Show("S2ファイルがロードできません", "エラーメッセージ", MessageBoxButtons.OK)
77:     Resume Next


    End Sub
    ''' <summary>
    ''' Category 3 version of MENU11_Click. When none of the four S3 picture paths exists, the
    ''' cursor is restored, a message says the S3 file could not be loaded, and the handler returns
    ''' early. Form11 keeps the title, GB1 and GSB1 just set, but Cap1 is not run and Form11 is not
    ''' focused.
    ''' </summary>
    Public Sub MENU13_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MENU13.Click
1:      On Error GoTo 75
2:      GF1 = True
3:      Cursor.Current = Cursors.WaitCursor
4:      Form41.DefInstance.Close()
5:      Form11.DefInstance.Text = Komoku(3, 0)
6:      GB1 = 3    '画面一覧を表示した科・名の番号を設定
7:      GSB1 = GSB11(3)
8:      Select Case GSB1
            ' GSB11(3) = 3 shows only Command3 and hides Command4 to Command8.
            Case 2
9:             Form11.DefInstance.Command3.Visible = False
10:             Form11.DefInstance.Command4.Visible = False
11:             Form11.DefInstance.Command5.Visible = False
12:             Form11.DefInstance.Command6.Visible = False
13:             Form11.DefInstance.Command7.Visible = False
14:             Form11.DefInstance.Command8.Visible = False
15:         Case 3
16:             Form11.DefInstance.Command3.Visible = True
17:             Form11.DefInstance.Command4.Visible = False
18:             Form11.DefInstance.Command5.Visible = False
19:             Form11.DefInstance.Command6.Visible = False
20:             Form11.DefInstance.Command7.Visible = False
21:             Form11.DefInstance.Command8.Visible = False
22:         Case 4
23:             Form11.DefInstance.Command3.Visible = True
24:             Form11.DefInstance.Command4.Visible = True
25:             Form11.DefInstance.Command5.Visible = False
26:             Form11.DefInstance.Command6.Visible = False
27:             Form11.DefInstance.Command7.Visible = False
28:             Form11.DefInstance.Command8.Visible = False
29:         Case 5
30:             Form11.DefInstance.Command3.Visible = True
31:             Form11.DefInstance.Command4.Visible = True
32:             Form11.DefInstance.Command5.Visible = True
33:             Form11.DefInstance.Command6.Visible = False
34:             Form11.DefInstance.Command7.Visible = False
35:             Form11.DefInstance.Command8.Visible = False
36:         Case 6
37:             Form11.DefInstance.Command3.Visible = True
38:             Form11.DefInstance.Command4.Visible = True
39:             Form11.DefInstance.Command5.Visible = True
40:             Form11.DefInstance.Command6.Visible = True
41:             Form11.DefInstance.Command7.Visible = False
42:             Form11.DefInstance.Command8.Visible = False
43:         Case 7
44:             Form11.DefInstance.Command3.Visible = True
45:             Form11.DefInstance.Command4.Visible = True
46:             Form11.DefInstance.Command5.Visible = True
47:             Form11.DefInstance.Command6.Visible = True
48:             Form11.DefInstance.Command7.Visible = True
49:             Form11.DefInstance.Command8.Visible = False
50:         Case 8
51:             Form11.DefInstance.Command3.Visible = True
52:             Form11.DefInstance.Command4.Visible = True
53:             Form11.DefInstance.Command5.Visible = True
54:             Form11.DefInstance.Command6.Visible = True
55:             Form11.DefInstance.Command7.Visible = True
56:             Form11.DefInstance.Command8.Visible = True

57:     End Select
58:     If ExistFile("S3.GIF") = True Then
59:         Form11.DefInstance.Image1.Image = System.Drawing.Image.FromFile("S3.GIF")
60:     ElseIf ExistFile(SPRP + "S3.GIF") = True Then
61:         Form11.DefInstance.Image1.Image = System.Drawing.Image.FromFile(SPRP + "S3.GIF")
62:     ElseIf ExistFile("S3.jpg") = True Then
63:         Form11.DefInstance.Image1.Image = System.Drawing.Image.FromFile("S3.jpg")
64:     ElseIf ExistFile(SPRP + "S3.jpg") = True Then
65:         Form11.DefInstance.Image1.Image = System.Drawing.Image.FromFile(SPRP + "S3.jpg")
66:     Else
67:         Cursor.Current = Cursors.Default
68:         MessageBox.Show("S3ファイルがロードできません", "メッセージ", MessageBoxButtons.OK)
69:         Exit Sub
70:     End If
71:     Cap1()
72:     Cursor.Current = Cursors.Default
73:     Form11.DefInstance.Focus()


74:    Exit Sub
75:     Cursor.Current = Cursors.Default
76:     MessageBox.Show("S3ファイルがロードできません", "エラーメッセージ", MessageBoxButtons.OK)
77:     Resume Next


    End Sub
    ''' <summary>
    ''' Category 4 version of MENU11_Click. Any runtime error jumps to label 75, which resets the
    ''' cursor, shows a load-failure message naming S4, and resumes with the statement after the one
    ''' that failed. The handler therefore keeps going instead of stopping at the first error.
    ''' </summary>
    Public Sub MENU14_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MENU14.Click
1:      On Error GoTo 75

2:      GF1 = True
3:      Cursor.Current = Cursors.WaitCursor
4:      Form41.DefInstance.Close()
5:      Form11.DefInstance.Text = Komoku(4, 0)
6:      GB1 = 4    '画面一覧を表示した科・名の番号を設定
7:      GSB1 = GSB11(4)
8:      Select Case GSB1
            ' GSB11(4) = 6 shows Command3 to Command6 and hides Command7 and Command8.
            Case 2
9:             Form11.DefInstance.Command3.Visible = False
10:             Form11.DefInstance.Command4.Visible = False
11:             Form11.DefInstance.Command5.Visible = False
12:             Form11.DefInstance.Command6.Visible = False
13:             Form11.DefInstance.Command7.Visible = False
14:             Form11.DefInstance.Command8.Visible = False
15:         Case 3
16:             Form11.DefInstance.Command3.Visible = True
17:             Form11.DefInstance.Command4.Visible = False
18:             Form11.DefInstance.Command5.Visible = False
19:             Form11.DefInstance.Command6.Visible = False
20:             Form11.DefInstance.Command7.Visible = False
21:             Form11.DefInstance.Command8.Visible = False
22:         Case 4
23:             Form11.DefInstance.Command3.Visible = True
24:             Form11.DefInstance.Command4.Visible = True
25:             Form11.DefInstance.Command5.Visible = False
26:             Form11.DefInstance.Command6.Visible = False
27:             Form11.DefInstance.Command7.Visible = False
28:             Form11.DefInstance.Command8.Visible = False
29:         Case 5
30:             Form11.DefInstance.Command3.Visible = True
31:             Form11.DefInstance.Command4.Visible = True
32:             Form11.DefInstance.Command5.Visible = True
33:             Form11.DefInstance.Command6.Visible = False
34:             Form11.DefInstance.Command7.Visible = False
35:             Form11.DefInstance.Command8.Visible = False
36:         Case 6
37:             Form11.DefInstance.Command3.Visible = True
38:             Form11.DefInstance.Command4.Visible = True
39:             Form11.DefInstance.Command5.Visible = True
40:             Form11.DefInstance.Command6.Visible = True
41:             Form11.DefInstance.Command7.Visible = False
42:             Form11.DefInstance.Command8.Visible = False
43:         Case 7
44:             Form11.DefInstance.Command3.Visible = True
45:             Form11.DefInstance.Command4.Visible = True
46:             Form11.DefInstance.Command5.Visible = True
47:             Form11.DefInstance.Command6.Visible = True
48:             Form11.DefInstance.Command7.Visible = True
49:             Form11.DefInstance.Command8.Visible = False
50:         Case 8
51:             Form11.DefInstance.Command3.Visible = True
52:             Form11.DefInstance.Command4.Visible = True
53:             Form11.DefInstance.Command5.Visible = True
54:             Form11.DefInstance.Command6.Visible = True
55:             Form11.DefInstance.Command7.Visible = True
56:             Form11.DefInstance.Command8.Visible = True

57:     End Select
58:     If ExistFile("S4.GIF") = True Then
59:         Form11.DefInstance.Image1.Image = System.Drawing.Image.FromFile("S4.GIF")
60:     ElseIf ExistFile(SPRP + "S4.GIF") = True Then
61:         Form11.DefInstance.Image1.Image = System.Drawing.Image.FromFile(SPRP + "S4.GIF")
62:     ElseIf ExistFile("S4.jpg") = True Then
63:         Form11.DefInstance.Image1.Image = System.Drawing.Image.FromFile("S4.jpg")
64:     ElseIf ExistFile(SPRP + "S4.jpg") = True Then
65:         Form11.DefInstance.Image1.Image = System.Drawing.Image.FromFile(SPRP + "S4.jpg")
66:     Else
67:         Cursor.Current = Cursors.Default
68:         MessageBox.Show("S4ファイルがロードできません", "メッセージ", MessageBoxButtons.OK)
69:         Exit Sub
70:     End If
71:     Cap1()
72:     Cursor.Current = Cursors.Default
73:     Form11.DefInstance.Focus()


74:    Exit Sub
75:     Cursor.Current = Cursors.Default
76:     MessageBox.Show("S4ファイルがロードできません", "エラーメッセージ", MessageBoxButtons.OK)
77:     Resume Next


    End Sub
    ''' <summary>
    ''' Category 5 version of MENU11_Click. Image.FromFile keeps the chosen S5 picture file open for
    ''' as long as the loaded image lives, so that file cannot be replaced on disk while Form11
    ''' holds it.
    ''' </summary>
    Public Sub MENU15_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MENU15.Click
1:      On Error GoTo 75

2:      GF1 = True
3:      Cursor.Current = Cursors.WaitCursor
4:      Form41.DefInstance.Close()

5:      Form11.DefInstance.Text = Komoku(5, 0)
6:      GB1 = 5    '画面一覧を表示した科・名の番号を設定
7:      GSB1 = GSB11(5)
8:      Select Case GSB1
            ' GSB11(5) = 2 hides all of Command3 to Command8, leaving only Command1 and Command2
            ' as this code left them.
            Case 2
9:             Form11.DefInstance.Command3.Visible = False
10:             Form11.DefInstance.Command4.Visible = False
11:             Form11.DefInstance.Command5.Visible = False
12:             Form11.DefInstance.Command6.Visible = False
13:             Form11.DefInstance.Command7.Visible = False
14:             Form11.DefInstance.Command8.Visible = False
15:         Case 3
16:             Form11.DefInstance.Command3.Visible = True
17:             Form11.DefInstance.Command4.Visible = False
18:             Form11.DefInstance.Command5.Visible = False
19:             Form11.DefInstance.Command6.Visible = False
20:             Form11.DefInstance.Command7.Visible = False
21:             Form11.DefInstance.Command8.Visible = False
22:         Case 4
23:             Form11.DefInstance.Command3.Visible = True
24:             Form11.DefInstance.Command4.Visible = True
25:             Form11.DefInstance.Command5.Visible = False
26:             Form11.DefInstance.Command6.Visible = False
27:             Form11.DefInstance.Command7.Visible = False
28:             Form11.DefInstance.Command8.Visible = False
29:         Case 5
30:             Form11.DefInstance.Command3.Visible = True
31:             Form11.DefInstance.Command4.Visible = True
32:             Form11.DefInstance.Command5.Visible = True
33:             Form11.DefInstance.Command6.Visible = False
34:             Form11.DefInstance.Command7.Visible = False
35:             Form11.DefInstance.Command8.Visible = False
36:         Case 6
37:             Form11.DefInstance.Command3.Visible = True
38:             Form11.DefInstance.Command4.Visible = True
39:             Form11.DefInstance.Command5.Visible = True
40:             Form11.DefInstance.Command6.Visible = True
41:             Form11.DefInstance.Command7.Visible = False
42:             Form11.DefInstance.Command8.Visible = False
43:         Case 7
44:             Form11.DefInstance.Command3.Visible = True
45:             Form11.DefInstance.Command4.Visible = True
46:             Form11.DefInstance.Command5.Visible = True
47:             Form11.DefInstance.Command6.Visible = True
48:             Form11.DefInstance.Command7.Visible = True
49:             Form11.DefInstance.Command8.Visible = False
50:         Case 8
51:             Form11.DefInstance.Command3.Visible = True
52:             Form11.DefInstance.Command4.Visible = True
53:             Form11.DefInstance.Command5.Visible = True
54:             Form11.DefInstance.Command6.Visible = True
55:             Form11.DefInstance.Command7.Visible = True
56:             Form11.DefInstance.Command8.Visible = True

57:     End Select
58:     If ExistFile("S5.GIF") = True Then
59:         Form11.DefInstance.Image1.Image = System.Drawing.Image.FromFile("S5.GIF")
60:     ElseIf ExistFile(SPRP + "S5.gif") = True Then
61:         Form11.DefInstance.Image1.Image = System.Drawing.Image.FromFile(SPRP + "S5.GIF")
62:     ElseIf ExistFile("S5.jpg") = True Then
63:         Form11.DefInstance.Image1.Image = System.Drawing.Image.FromFile("S5.jpg")
64:     ElseIf ExistFile(SPRP + "S5.jpg") = True Then
65:         Form11.DefInstance.Image1.Image = System.Drawing.Image.FromFile(SPRP + "S5.jpg")
66:     Else
67:         Cursor.Current = Cursors.Default
68:         MessageBox.Show("S5ファイルがロードできません", "エラーメッセージ", MessageBoxButtons.OK)
69:         Exit Sub
70:     End If
71:     Cap1()
72:     Cursor.Current = Cursors.Default
73:     Form11.DefInstance.Focus()

74:    Exit Sub
75:     Cursor.Current = Cursors.Default
76:     MessageBox.Show("S5ファイルがロードできません", "エラーメッセージ", MessageBoxButtons.OK)
77:     Resume Next

    End Sub
    ''' <summary>
    ''' Category 7 version of MENU11_Click, wired to Menu17. Form41 is closed first, so picking a
    ''' category while a search screen is open swaps that screen for the Form11 view.
    ''' </summary>
    Private Sub MENU17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu17.Click
1:      On Error GoTo 75

2:      GF1 = True
3:      Cursor.Current = Cursors.WaitCursor
4:      Form41.DefInstance.Close()
5:      Form11.DefInstance.Text = Komoku(7, 0)
6:      GB1 = 7
7:      GSB1 = GSB11(7)
8:      Select Case GSB1
            ' GSB11(7) = 7 shows Command3 to Command7 and hides only Command8.
            Case 2
9:             Form11.DefInstance.Command3.Visible = False
10:             Form11.DefInstance.Command4.Visible = False
11:             Form11.DefInstance.Command5.Visible = False
12:             Form11.DefInstance.Command6.Visible = False
13:             Form11.DefInstance.Command7.Visible = False
14:             Form11.DefInstance.Command8.Visible = False
15:         Case 3
16:             Form11.DefInstance.Command3.Visible = True
17:             Form11.DefInstance.Command4.Visible = False
18:             Form11.DefInstance.Command5.Visible = False
19:             Form11.DefInstance.Command6.Visible = False
20:             Form11.DefInstance.Command7.Visible = False
21:             Form11.DefInstance.Command8.Visible = False
22:         Case 4
23:             Form11.DefInstance.Command3.Visible = True
24:             Form11.DefInstance.Command4.Visible = True
25:             Form11.DefInstance.Command5.Visible = False
26:             Form11.DefInstance.Command6.Visible = False
27:             Form11.DefInstance.Command7.Visible = False
28:             Form11.DefInstance.Command8.Visible = False
29:         Case 5
30:             Form11.DefInstance.Command3.Visible = True
31:             Form11.DefInstance.Command4.Visible = True
32:             Form11.DefInstance.Command5.Visible = True
33:             Form11.DefInstance.Command6.Visible = False
34:             Form11.DefInstance.Command7.Visible = False
35:             Form11.DefInstance.Command8.Visible = False
36:         Case 6
37:             Form11.DefInstance.Command3.Visible = True
38:             Form11.DefInstance.Command4.Visible = True
39:             Form11.DefInstance.Command5.Visible = True
40:             Form11.DefInstance.Command6.Visible = True
41:             Form11.DefInstance.Command7.Visible = False
42:             Form11.DefInstance.Command8.Visible = False
43:         Case 7
44:             Form11.DefInstance.Command3.Visible = True
45:             Form11.DefInstance.Command4.Visible = True
46:             Form11.DefInstance.Command5.Visible = True
47:             Form11.DefInstance.Command6.Visible = True
48:             Form11.DefInstance.Command7.Visible = True
49:             Form11.DefInstance.Command8.Visible = False
50:         Case 8
51:             Form11.DefInstance.Command3.Visible = True
52:             Form11.DefInstance.Command4.Visible = True
53:             Form11.DefInstance.Command5.Visible = True
54:             Form11.DefInstance.Command6.Visible = True
55:             Form11.DefInstance.Command7.Visible = True
56:             Form11.DefInstance.Command8.Visible = True
57:     End Select

58:     If ExistFile("S7.GIF") = True Then
59:         Form11.DefInstance.Image1.Image = System.Drawing.Image.FromFile("S7.GIF")
60:     ElseIf ExistFile(SPRP + "S7.GIF") = True Then
61:         Form11.DefInstance.Image1.Image = System.Drawing.Image.FromFile(SPRP + "S7.GIF")
62:     ElseIf ExistFile("S7.jpg") = True Then
63:         Form11.DefInstance.Image1.Image = System.Drawing.Image.FromFile("S7.jpg")
64:     ElseIf ExistFile(SPRP + "S7.jpg") = True Then
65:         Form11.DefInstance.Image1.Image = System.Drawing.Image.FromFile(SPRP + "S7.jpg")
66:     Else
67:         Cursor.Current = Cursors.Default
68:         MessageBox.Show("S7ファイルがロードできません", "メッセージ", MessageBoxButtons.OK)
69:         Exit Sub
70:     End If
71:     Cap1()
72:     Cursor.Current = Cursors.Default
73:     Form11.DefInstance.Focus()

74:    Exit Sub
75:     Cursor.Current = Cursors.Default
76:     MessageBox.Show("S7ファイルがロードできません", "エラーメッセージ", MessageBoxButtons.OK)
77:     Resume Next

    End Sub

    ''' <summary>
    ''' Category 8 version of MENU11_Click. As in every category handler, GF1 is given True here,
    ''' whereas the search menus give it 0, 1 or 2. With Option Strict Off, True is converted to
    ''' whatever type GF1 is declared with.
    ''' </summary>
    Private Sub MENU18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu18.Click
1:      On Error GoTo 75

2:      GF1 = True
3:      Cursor.Current = Cursors.WaitCursor
4:      Form41.DefInstance.Close()

5:      Form11.DefInstance.Text = Komoku(8, 0)
6:      GB1 = 8
7:      GSB1 = GSB11(8)
8:      Select Case GSB1
            ' GSB11(8) = 4 shows Command3 and Command4 and hides Command5 to Command8.
            Case 2
9:             Form11.DefInstance.Command3.Visible = False
10:             Form11.DefInstance.Command4.Visible = False
11:             Form11.DefInstance.Command5.Visible = False
12:             Form11.DefInstance.Command6.Visible = False
13:             Form11.DefInstance.Command7.Visible = False
14:             Form11.DefInstance.Command8.Visible = False
15:         Case 3
16:             Form11.DefInstance.Command3.Visible = True
17:             Form11.DefInstance.Command4.Visible = False
18:             Form11.DefInstance.Command5.Visible = False
19:             Form11.DefInstance.Command6.Visible = False
20:             Form11.DefInstance.Command7.Visible = False
21:             Form11.DefInstance.Command8.Visible = False
22:         Case 4
23:             Form11.DefInstance.Command3.Visible = True
24:             Form11.DefInstance.Command4.Visible = True
25:             Form11.DefInstance.Command5.Visible = False
26:             Form11.DefInstance.Command6.Visible = False
27:             Form11.DefInstance.Command7.Visible = False
28:             Form11.DefInstance.Command8.Visible = False
29:         Case 5
30:             Form11.DefInstance.Command3.Visible = True
31:             Form11.DefInstance.Command4.Visible = True
32:             Form11.DefInstance.Command5.Visible = True
33:             Form11.DefInstance.Command6.Visible = False
34:             Form11.DefInstance.Command7.Visible = False
35:             Form11.DefInstance.Command8.Visible = False
36:         Case 6
37:             Form11.DefInstance.Command3.Visible = True
38:             Form11.DefInstance.Command4.Visible = True
39:             Form11.DefInstance.Command5.Visible = True
40:             Form11.DefInstance.Command6.Visible = True
41:             Form11.DefInstance.Command7.Visible = False
42:             Form11.DefInstance.Command8.Visible = False
43:         Case 7
44:             Form11.DefInstance.Command3.Visible = True
45:             Form11.DefInstance.Command4.Visible = True
46:             Form11.DefInstance.Command5.Visible = True
47:             Form11.DefInstance.Command6.Visible = True
48:             Form11.DefInstance.Command7.Visible = True
49:             Form11.DefInstance.Command8.Visible = False
50:         Case 8
51:             Form11.DefInstance.Command3.Visible = True
52:             Form11.DefInstance.Command4.Visible = True
53:             Form11.DefInstance.Command5.Visible = True
54:             Form11.DefInstance.Command6.Visible = True
55:             Form11.DefInstance.Command7.Visible = True
56:             Form11.DefInstance.Command8.Visible = True

57:     End Select
58:     If ExistFile("S8.GIF") = True Then
59:         Form11.DefInstance.Image1.Image = System.Drawing.Image.FromFile("S8.GIF")
60:     ElseIf ExistFile(SPRP + "S8.GIF") = True Then
61:         Form11.DefInstance.Image1.Image = System.Drawing.Image.FromFile(SPRP + "S8.GIF")
62:     ElseIf ExistFile("S8.jpg") = True Then
63:         Form11.DefInstance.Image1.Image = System.Drawing.Image.FromFile("S8.jpg")
64:     ElseIf ExistFile(SPRP + "S8.jpg") = True Then
65:         Form11.DefInstance.Image1.Image = System.Drawing.Image.FromFile(SPRP + "S8.jpg")
66:     Else
67:         Cursor.Current = Cursors.Default
68:         MessageBox.Show("S8ファイルがロードできません", "メッセージ", MessageBoxButtons.OK)
69:         Exit Sub
70:     End If
71:     Cap1()
72:     Cursor.Current = Cursors.Default
73:     Form11.DefInstance.Focus()


74:    Exit Sub
75:     Cursor.Current = Cursors.Default
76:     MessageBox.Show("S8ファイルがロードできません", "エラーメッセージ", MessageBoxButtons.OK)
77:     Resume Next


    End Sub

    ''' <summary>
    ''' Category 9 version of MENU11_Click. The wait cursor set at the start is reset on each of the
    ''' three ways out: success, a missing picture and the error label.
    ''' </summary>
    Private Sub MENU19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu19.Click
1:      On Error GoTo 75

2:      GF1 = True
3:      Cursor.Current = Cursors.WaitCursor
4:      Form41.DefInstance.Close()

5:      Form11.DefInstance.Text = Komoku(9, 0)
6:      GB1 = 9
7:      GSB1 = GSB11(9)
8:      Select Case GSB1
            ' A GSB11(9) of 0 or 9 matches no case, so Form11's optional buttons stay as the last
            ' category set them.
            Case 2
9:             Form11.DefInstance.Command3.Visible = False
10:             Form11.DefInstance.Command4.Visible = False
11:             Form11.DefInstance.Command5.Visible = False
12:             Form11.DefInstance.Command6.Visible = False
13:             Form11.DefInstance.Command7.Visible = False
14:             Form11.DefInstance.Command8.Visible = False
15:         Case 3
16:             Form11.DefInstance.Command3.Visible = True
17:             Form11.DefInstance.Command4.Visible = False
18:             Form11.DefInstance.Command5.Visible = False
19:             Form11.DefInstance.Command6.Visible = False
20:             Form11.DefInstance.Command7.Visible = False
21:             Form11.DefInstance.Command8.Visible = False
22:         Case 4
23:             Form11.DefInstance.Command3.Visible = True
24:             Form11.DefInstance.Command4.Visible = True
25:             Form11.DefInstance.Command5.Visible = False
26:             Form11.DefInstance.Command6.Visible = False
27:             Form11.DefInstance.Command7.Visible = False
28:             Form11.DefInstance.Command8.Visible = False
29:         Case 5
30:             Form11.DefInstance.Command3.Visible = True
31:             Form11.DefInstance.Command4.Visible = True
32:             Form11.DefInstance.Command5.Visible = True
33:             Form11.DefInstance.Command6.Visible = False
34:             Form11.DefInstance.Command7.Visible = False
35:             Form11.DefInstance.Command8.Visible = False
36:         Case 6
37:             Form11.DefInstance.Command3.Visible = True
38:             Form11.DefInstance.Command4.Visible = True
39:             Form11.DefInstance.Command5.Visible = True
40:             Form11.DefInstance.Command6.Visible = True
41:             Form11.DefInstance.Command7.Visible = False
42:             Form11.DefInstance.Command8.Visible = False
43:         Case 7
44:             Form11.DefInstance.Command3.Visible = True
45:             Form11.DefInstance.Command4.Visible = True
46:             Form11.DefInstance.Command5.Visible = True
47:             Form11.DefInstance.Command6.Visible = True
48:             Form11.DefInstance.Command7.Visible = True
49:             Form11.DefInstance.Command8.Visible = False
50:         Case 8
51:             Form11.DefInstance.Command3.Visible = True
52:             Form11.DefInstance.Command4.Visible = True
53:             Form11.DefInstance.Command5.Visible = True
54:             Form11.DefInstance.Command6.Visible = True
55:             Form11.DefInstance.Command7.Visible = True
56:             Form11.DefInstance.Command8.Visible = True

57:     End Select
58:     If ExistFile("S9.GIF") = True Then
59:         Form11.DefInstance.Image1.Image = System.Drawing.Image.FromFile("S9.GIF")
60:     ElseIf ExistFile(SPRP + "S9.GIF") = True Then
61:         Form11.DefInstance.Image1.Image = System.Drawing.Image.FromFile(SPRP + "S9.GIF")
62:     ElseIf ExistFile("S9.jpg") = True Then
63:         Form11.DefInstance.Image1.Image = System.Drawing.Image.FromFile("S9.jpg")
64:     ElseIf ExistFile(SPRP + "S9.jpg") = True Then
65:         Form11.DefInstance.Image1.Image = System.Drawing.Image.FromFile(SPRP + "S9.jpg")
66:     Else
67:         Cursor.Current = Cursors.Default
68:         MessageBox.Show("S9ファイルがロードできません", "メッセージ", MessageBoxButtons.OK)
69:         Exit Sub
70:     End If
71:     Cap1()
72:     Cursor.Current = Cursors.Default
73:     Form11.DefInstance.Focus()


74:    Exit Sub
75:     Cursor.Current = Cursors.Default
76:     MessageBox.Show("S9ファイルがロードできません", "エラーメッセージ", MessageBoxButtons.OK)
77:     Resume Next


    End Sub

    ''' <summary>
    ''' Category 10 version of MENU11_Click. The picture names here have two digits, S10.GIF and
    ''' S10.jpg. The handler is wired to Menu1a, the tenth item, which the Activated setup hides
    ''' unless KomokuMax is 10.
    ''' </summary>
    Private Sub MENU1a_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu1a.Click
1:      On Error GoTo 75

2:      GF1 = True
3:      Cursor.Current = Cursors.WaitCursor
4:      Form41.DefInstance.Close()
5:      Form11.DefInstance.Text = Komoku(10, 0)
6:      GB1 = 10
7:      GSB1 = GSB11(10)
8:      Select Case GSB1
            Case 2
9:             Form11.DefInstance.Command3.Visible = False
10:             Form11.DefInstance.Command4.Visible = False
11:             Form11.DefInstance.Command5.Visible = False
12:             Form11.DefInstance.Command6.Visible = False
13:             Form11.DefInstance.Command7.Visible = False
14:             Form11.DefInstance.Command8.Visible = False
15:         Case 3
16:             Form11.DefInstance.Command3.Visible = True
17:             Form11.DefInstance.Command4.Visible = False
18:             Form11.DefInstance.Command5.Visible = False
19:             Form11.DefInstance.Command6.Visible = False
20:             Form11.DefInstance.Command7.Visible = False
21:             Form11.DefInstance.Command8.Visible = False
22:         Case 4
23:             Form11.DefInstance.Command3.Visible = True
24:             Form11.DefInstance.Command4.Visible = True
25:             Form11.DefInstance.Command5.Visible = False
26:             Form11.DefInstance.Command6.Visible = False
27:             Form11.DefInstance.Command7.Visible = False
28:             Form11.DefInstance.Command8.Visible = False
29:         Case 5
30:             Form11.DefInstance.Command3.Visible = True
31:             Form11.DefInstance.Command4.Visible = True
32:             Form11.DefInstance.Command5.Visible = True
33:             Form11.DefInstance.Command6.Visible = False
34:             Form11.DefInstance.Command7.Visible = False
35:             Form11.DefInstance.Command8.Visible = False
36:         Case 6
37:             Form11.DefInstance.Command3.Visible = True
38:             Form11.DefInstance.Command4.Visible = True
39:             Form11.DefInstance.Command5.Visible = True
40:             Form11.DefInstance.Command6.Visible = True
41:             Form11.DefInstance.Command7.Visible = False
42:             Form11.DefInstance.Command8.Visible = False
43:         Case 7
44:             Form11.DefInstance.Command3.Visible = True
45:             Form11.DefInstance.Command4.Visible = True
46:             Form11.DefInstance.Command5.Visible = True
47:             Form11.DefInstance.Command6.Visible = True
48:             Form11.DefInstance.Command7.Visible = True
49:             Form11.DefInstance.Command8.Visible = False
50:         Case 8
51:             Form11.DefInstance.Command3.Visible = True
52:             Form11.DefInstance.Command4.Visible = True
53:             Form11.DefInstance.Command5.Visible = True
54:             Form11.DefInstance.Command6.Visible = True
55:             Form11.DefInstance.Command7.Visible = True
56:             Form11.DefInstance.Command8.Visible = True

57:     End Select
58:     If ExistFile("S10.GIF") = True Then
59:         Form11.DefInstance.Image1.Image = System.Drawing.Image.FromFile("S10.GIF")
60:     ElseIf ExistFile(SPRP + "S10.GIF") = True Then
61:         Form11.DefInstance.Image1.Image = System.Drawing.Image.FromFile(SPRP + "S10.GIF")
62:     ElseIf ExistFile("S10.jpg") = True Then
63:         Form11.DefInstance.Image1.Image = System.Drawing.Image.FromFile("S10.jpg")
64:     ElseIf ExistFile(SPRP + "S10.jpg") = True Then
65:         Form11.DefInstance.Image1.Image = System.Drawing.Image.FromFile(SPRP + "S10.jpg")
66:     Else
67:         Cursor.Current = Cursors.Default
68:         MessageBox.Show("S10ファイルがロードできません", "メッセージ", MessageBoxButtons.OK)
69:         Exit Sub
70:     End If
71:     Cap1()
72:     Cursor.Current = Cursors.Default
73:     Form11.DefInstance.Focus()


74:    Exit Sub
75:     Cursor.Current = Cursors.Default
76:     MessageBox.Show("S10ファイルがロードできません", "エラーメッセージ", MessageBoxButtons.OK)
77:     Resume Next


    End Sub

    ''' <summary>
    ''' Prepares Form41 as the plain search screen, mode 0. It blanks Label31 to Label40 and Label4,
    ''' captions Command1 to Command10 with Komoku rows 1 to 10, and hides the label and button
    ''' pairs beyond KomokuMax. It then titles the form, runs KENSAKU and KENSAKU1 with 0, and
    ''' records 0 in GF1 before showing it. Example: KomokuMax = 7 hides Label38 to Label40 and
    ''' Command8 to Command10. The nesting only ever hides: Label31 and Command1 stay visible even
    ''' when KomokuMax is 0, and nothing here makes a hidden pair visible again.
    ''' </summary>
    Public Sub MENU41_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MENU41.Click
1:      Cursor.Current = Cursors.WaitCursor
2:      Form41.DefInstance.Label31.Text = ""
3:      Form41.DefInstance.Label32.Text = ""
4:      Form41.DefInstance.Label33.Text = ""
5:      Form41.DefInstance.Label34.Text = ""
6:      Form41.DefInstance.Label35.Text = ""
7:      Form41.DefInstance.Label36.Text = ""
8:      Form41.DefInstance.Label37.Text = ""
9:      Form41.DefInstance.Label38.Text = ""
10:     Form41.DefInstance.Label39.Text = ""
11:     Form41.DefInstance.Label40.Text = ""
12:     Form41.DefInstance.Label4.Text = ""
13:     Form41.DefInstance.Command1.Text = Komoku(1, 0)
14:     Form41.DefInstance.Command2.Text = Komoku(2, 0)
15:     Form41.DefInstance.Command3.Text = Komoku(3, 0)
16:     Form41.DefInstance.Command4.Text = Komoku(4, 0)
17:     Form41.DefInstance.Command5.Text = Komoku(5, 0)
18:     Form41.DefInstance.Command6.Text = Komoku(6, 0)
19:     Form41.DefInstance.Command7.Text = Komoku(7, 0)
20:     Form41.DefInstance.Command8.Text = Komoku(8, 0)
21:     Form41.DefInstance.Command9.Text = Komoku(9, 0)
22:     Form41.DefInstance.Command10.Text = Komoku(10, 0)
24:     If KomokuMax < 10 Then
25:         Form41.DefInstance.Label40.Visible = False
26:         Form41.DefInstance.Command10.Visible = False
27:         If KomokuMax < 9 Then
28:             Form41.DefInstance.Label39.Visible = False
29:             Form41.DefInstance.Command9.Visible = False
30:             If KomokuMax < 8 Then
31:                 Form41.DefInstance.Label38.Visible = False
32:                 Form41.DefInstance.Command8.Visible = False
33:                 If KomokuMax < 7 Then
34:                     Form41.DefInstance.Label37.Visible = False
35:                     Form41.DefInstance.Command7.Visible = False
36:                     If KomokuMax < 6 Then
37:                         Form41.DefInstance.Label36.Visible = False
38:                         Form41.DefInstance.Command6.Visible = False
39:                         If KomokuMax < 5 Then
40:                             Form41.DefInstance.Label35.Visible = False
41:                             Form41.DefInstance.Command5.Visible = False
42:                             If KomokuMax < 4 Then
43:                                 Form41.DefInstance.Label34.Visible = False
44:                                 Form41.DefInstance.Command4.Visible = False
45:                                 If KomokuMax < 3 Then
46:                                     Form41.DefInstance.Label33.Visible = False
47:                                     Form41.DefInstance.Command3.Visible = False
48:                                     If KomokuMax < 2 Then
49:                                         Form41.DefInstance.Label32.Visible = False
50:                                         Form41.DefInstance.Command2.Visible = False
51:                                     End If
52:                                 End If
53:                             End If
54:                         End If
55:                     End If
56:                 End If
57:             End If
58:         End If

59:     End If
60:     Form41.DefInstance.Text = "検索"
61:     KENSAKU(0)
62:     KENSAKU1(0)
63:     GF1 = 0
64:     Form41.DefInstance.Show()
65:     Form41.DefInstance.Focus()
66:     Cursor.Current = Cursors.Default

    End Sub
    ''' <summary>
    ''' Same preparation as MENU41_Click but for mode 2, the AI search. The title is ＡＩ検索, and
    ''' KENSAKU, KENSAKU1 and GF1 all receive 2. Label4 is blanked after the hiding step rather than
    ''' before, which gives the same result because no step in between reads it.
    ''' </summary>
    Public Sub MENU42_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MENU42.Click
        ' Cursor.Current lasts only until the application next processes messages, so the wait
        ' cursor covers the preparation work and is then reset explicitly at the end.
        Cursor.Current = Cursors.WaitCursor
2:      Form41.DefInstance.Label31.Text = ""
3:      Form41.DefInstance.Label32.Text = ""
4:      Form41.DefInstance.Label33.Text = ""
5:      Form41.DefInstance.Label34.Text = ""
6:      Form41.DefInstance.Label35.Text = ""
7:      Form41.DefInstance.Label36.Text = ""
8:      Form41.DefInstance.Label37.Text = ""
9:      Form41.DefInstance.Label38.Text = ""
10:     Form41.DefInstance.Label39.Text = ""
11:     Form41.DefInstance.Label40.Text = ""
13:     Form41.DefInstance.Command1.Text = Komoku(1, 0)
14:     Form41.DefInstance.Command2.Text = Komoku(2, 0)
15:     Form41.DefInstance.Command3.Text = Komoku(3, 0)
16:     Form41.DefInstance.Command4.Text = Komoku(4, 0)
17:     Form41.DefInstance.Command5.Text = Komoku(5, 0)
18:     Form41.DefInstance.Command6.Text = Komoku(6, 0)
19:     Form41.DefInstance.Command7.Text = Komoku(7, 0)
20:     Form41.DefInstance.Command8.Text = Komoku(8, 0)
21:     Form41.DefInstance.Command9.Text = Komoku(9, 0)
22:     Form41.DefInstance.Command10.Text = Komoku(10, 0)
24:     If KomokuMax < 10 Then
25:         Form41.DefInstance.Label40.Visible = False
26:         Form41.DefInstance.Command10.Visible = False
27:         If KomokuMax < 9 Then
28:             Form41.DefInstance.Label39.Visible = False
29:             Form41.DefInstance.Command9.Visible = False
30:             If KomokuMax < 8 Then
31:                 Form41.DefInstance.Label38.Visible = False
32:                 Form41.DefInstance.Command8.Visible = False
33:                 If KomokuMax < 7 Then
34:                     Form41.DefInstance.Label37.Visible = False
35:                     Form41.DefInstance.Command7.Visible = False
36:                     If KomokuMax < 6 Then
37:                         Form41.DefInstance.Label36.Visible = False
38:                         Form41.DefInstance.Command6.Visible = False
39:                         If KomokuMax < 5 Then
40:                             Form41.DefInstance.Label35.Visible = False
41:                             Form41.DefInstance.Command5.Visible = False
42:                             If KomokuMax < 4 Then
43:                                 Form41.DefInstance.Label34.Visible = False
44:                                 Form41.DefInstance.Command4.Visible = False
45:                                 If KomokuMax < 3 Then
46:                                     Form41.DefInstance.Label33.Visible = False
47:                                     Form41.DefInstance.Command3.Visible = False
48:                                     If KomokuMax < 2 Then
49:                                         Form41.DefInstance.Label32.Visible = False
50:                                         Form41.DefInstance.Command2.Visible = False
51:                                     End If
52:                                 End If
53:                             End If
54:                         End If
55:                     End If
56:                 End If
57:             End If
58:         End If

59:     End If
67:     Form41.DefInstance.Label4.Text = ""
69:     Form41.DefInstance.Text = "ＡＩ検索"
71:     KENSAKU(2)
72:     KENSAKU1(2)
73:     GF1 = 2
74:     Form41.DefInstance.Show()
75:     Form41.DefInstance.Focus()
76:     Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Same preparation for mode 1, the fuzzy search, titled ﾌｧｼﾞｨ－検索. The mode numbers are not in
    ''' menu order: MENU42 passes 2 and MENU43 passes 1, and the picture searches MENU46 and MENU47
    ''' pair the same way. A new mode must keep the title, the KENSAKU argument and GF1 in
    ''' agreement.
    ''' </summary>
    Public Sub MENU43_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MENU43.Click
77:     Cursor.Current = Cursors.WaitCursor
79:     Form41.DefInstance.Label31.Text = ""
81:     Form41.DefInstance.Label32.Text = ""
83:     Form41.DefInstance.Label33.Text = ""
85:     Form41.DefInstance.Label34.Text = ""
87:     Form41.DefInstance.Label35.Text = ""
89:     Form41.DefInstance.Label36.Text = ""
91:     Form41.DefInstance.Label37.Text = ""
93:     Form41.DefInstance.Label38.Text = ""
95:     Form41.DefInstance.Label39.Text = ""
97:     Form41.DefInstance.Label40.Text = ""
99:     Form41.DefInstance.Command1.Text = Komoku(1, 0)
101:     Form41.DefInstance.Command2.Text = Komoku(2, 0)
103:     Form41.DefInstance.Command3.Text = Komoku(3, 0)
105:     Form41.DefInstance.Command4.Text = Komoku(4, 0)
107:     Form41.DefInstance.Command5.Text = Komoku(5, 0)
109:     Form41.DefInstance.Command6.Text = Komoku(6, 0)
111:     Form41.DefInstance.Command7.Text = Komoku(7, 0)
113:     Form41.DefInstance.Command8.Text = Komoku(8, 0)
115:     Form41.DefInstance.Command9.Text = Komoku(9, 0)
117:     Form41.DefInstance.Command10.Text = Komoku(10, 0)
121:     If KomokuMax < 10 Then
123:         Form41.DefInstance.Label40.Visible = False
125:         Form41.DefInstance.Command10.Visible = False
127:         If KomokuMax < 9 Then
129:             Form41.DefInstance.Label39.Visible = False
131:             Form41.DefInstance.Command9.Visible = False
133:             If KomokuMax < 8 Then
135:                 Form41.DefInstance.Label38.Visible = False
137:                 Form41.DefInstance.Command8.Visible = False
139:                 If KomokuMax < 7 Then
141:                     Form41.DefInstance.Label37.Visible = False
143:                     Form41.DefInstance.Command7.Visible = False
145:                     If KomokuMax < 6 Then
147:                         Form41.DefInstance.Label36.Visible = False
149:                         Form41.DefInstance.Command6.Visible = False
151:                         If KomokuMax < 5 Then
153:                             Form41.DefInstance.Label35.Visible = False
155:                             Form41.DefInstance.Command5.Visible = False
157:                             If KomokuMax < 4 Then
159:                                 Form41.DefInstance.Label34.Visible = False
161:                                 Form41.DefInstance.Command4.Visible = False
163:                                 If KomokuMax < 3 Then
165:                                     Form41.DefInstance.Label33.Visible = False
167:                                     Form41.DefInstance.Command3.Visible = False
169:                                     If KomokuMax < 2 Then
171:                                         Form41.DefInstance.Label32.Visible = False
173:                                         Form41.DefInstance.Command2.Visible = False
175:                                     End If
177:                                 End If
179:                             End If
181:                         End If
183:                     End If
185:                 End If
187:             End If
189:         End If
191:     End If
193:     Form41.DefInstance.Label4.Text = ""
195:     Form41.DefInstance.Text = "ﾌｧｼﾞｨ－検索"
197:     KENSAKU(1)
199:     KENSAKU1(1)
201:     GF1 = 1
203:     Form41.DefInstance.Show()
205:     Form41.DefInstance.Focus()
207:     Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Opens Form45 for the plain illustrated search, mode 0, starting on page 1 (GSB2) with Tname
    ''' cleared and GF2 False. KENSAKU(0) runs first, then KGCheck(0). A result of 1 skips the
    ''' display block and the form is not shown; any other result sets the title, runs KensakuG1(0)
    ''' and shows the form. The page maths uses KnumH as it stands after KGCheck, with three entries
    ''' per page: pages = (KnumH - 1) \ 3 + 1 and remaining = KnumH - GSB2 * 3. Example: KnumH = 7
    ''' gives three pages, with 4 remaining on page 1 and Command1 visible.
    ''' </summary>
    Public Sub MENU45_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MENU45.Click
209:     Cursor.Current = Cursors.WaitCursor
210:     Tname = ""
211:     GSB2 = 1
213:     GF2 = False
214:     KENSAKU(0)
215:     Dim Ss As Short
216:     Ss = KGCheck(0)
217:     Form45.DefInstance.Command1.Visible = True
218:     Form45.DefInstance.Command2.Visible = False

219:     If Che11 = True Then

220:         Form45.DefInstance.Button1.Visible = True
221:         Form45.DefInstance.Label4.Visible = True
222:         Form45.DefInstance.Label5.Visible = True
223:         Form45.DefInstance.Label6.Visible = True
224:     End If
225:     If Ss <> 1 Then
226:         If GSB2 > (KnumH - 1) \ 3 Then Form45.DefInstance.Command1.Visible = False
227:         Dim tyo As String
228:         tyo = "図示検索"
229:         If KnumH - (GSB2 * 3) < 1 Then
230:             Form45.DefInstance.Text = tyo + "    （残りはありません）    (" & Str(GSB2) & "/" & Str((KnumH - 1) \ 3 + 1) & "ﾍﾟｰｼﾞ)"
231:         Else
232:             Form45.DefInstance.Text = tyo + "    （残り" & Str(KnumH - (GSB2 * 3)) & "種)    (" & Str(GSB2) & "/" & Str(((KnumH - 1) \ 3) + 1) & "ﾍﾟｰｼﾞ)"
233:         End If
234:         KensakuG1(0)
235:         Form45.DefInstance.Show()
236:         Form45.DefInstance.Focus()
237:     End If
242:     Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' AI version of MENU45_Click, using mode 2 for GF2, KENSAKU, KGCheck and KensakuG1. Here
    ''' KGCheck(2) is called inside the If instead of being stored, and the button setup above it
    ''' runs whatever it returns. Example: KnumH = 3 gives (3 - 1) \ 3 = 0, so Command1 is hidden on
    ''' page 1; 3 - 3 = 0 selects the none-remaining title and the page count reads 1/1. Str puts a
    ''' leading space before each positive number, as in ( 1/ 1ﾍﾟｰｼﾞ).
    ''' </summary>
    Public Sub MENU46_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MENU46.Click
243:     Cursor.Current = Cursors.WaitCursor
245:     Tname = ""
247:     GF2 = 2    '図示検索
249:     GSB2 = 1
251:     KENSAKU(2)
253:     Form45.DefInstance.Command1.Visible = True
255:     Form45.DefInstance.Command2.Visible = False
257:     If Che11 = True Then
259:         Form45.DefInstance.Button1.Visible = True
261:         Form45.DefInstance.Label4.Visible = True
263:         Form45.DefInstance.Label5.Visible = True
265:         Form45.DefInstance.Label6.Visible = True
267:     End If
269:     If KGCheck(2) <> 1 Then
271:         If GSB2 > (KnumH - 1) \ 3 Then Form45.DefInstance.Command1.Visible = False
273:         Dim tyo As String
275:         tyo = "ＡＩ図示検索"
277:         If KnumH - (GSB2 * 3) < 1 Then
279:             Form45.DefInstance.Text = tyo + "    （残りはありません）    (" & Str(GSB2) & "/" & Str((KnumH - 1) \ 3 + 1) & "ﾍﾟｰｼﾞ)"
281:         Else
283:             Form45.DefInstance.Text = tyo + "    （残り" & Str(KnumH - (GSB2 * 3)) & "種)    (" & Str(GSB2) & "/" & Str(((KnumH - 1) \ 3) + 1) & "ﾍﾟｰｼﾞ)"
285:         End If
287:         KensakuG1(2)
289:         Form45.DefInstance.Show()
291:         Form45.DefInstance.Focus()
293:     End If
297:     Cursor.Current = Cursors.Default
     End Sub
    ''' <summary>
    ''' Fuzzy version of MENU45_Click, mode 1. The Che11 block only ever makes Button1 and Label4 to
    ''' Label6 visible; when Che11 is False they keep whatever state Form45 already had. Example:
    ''' KnumH = 10 gives (10 - 1) \ 3 + 1 = 4 pages. Page 1 shows 7 remaining with Command1 visible,
    ''' because 1 is not greater than 3.
    ''' </summary>
    Public Sub MENU47_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MENU47.Click
299:     Cursor.Current = Cursors.WaitCursor
301:     Tname = ""
303:     GF2 = 1    '図示検索
305:     GSB2 = 1
307:     KENSAKU(1)
309:     Dim Ss As Short
311:     Ss = KGCheck(1)
313:     Form45.DefInstance.Command1.Visible = True
315:     Form45.DefInstance.Command2.Visible = False
317:     If Che11 = True Then
319:         Form45.DefInstance.Button1.Visible = True
321:         Form45.DefInstance.Label4.Visible = True
323:         Form45.DefInstance.Label5.Visible = True
325:         Form45.DefInstance.Label6.Visible = True
327:     End If
328:     If Ss <> 1 Then
329:         If GSB2 > (KnumH - 1) \ 3 Then Form45.DefInstance.Command1.Visible = False
330:         Dim tyo As String
331:         tyo = "ファジィー図示検索"
332:         If KnumH - (GSB2 * 3) < 1 Then
333:             Form45.DefInstance.Text = tyo + "    （残りはありません）    (" & Str(GSB2) & "/" & Str((KnumH - 1) \ 3 + 1) & "ﾍﾟｰｼﾞ)"
334:         Else
335:             Form45.DefInstance.Text = tyo + "    （残り" & Str(KnumH - (GSB2 * 3)) & "種)    (" & Str(GSB2) & "/" & Str(((KnumH - 1) \ 3) + 1) & "ﾍﾟｰｼﾞ)"
336:         End If
337:         KensakuG1(1)
338:         Form45.DefInstance.Show()
339:         Form45.DefInstance.Focus()
340:     End If
342:     Cursor.Current = Cursors.Default

     End Sub
    ''' <summary>
    ''' Clears the search conditions. The confirmation is shown first. The block under OK then
    ''' resets GB2, the option weights, TR and Chk, clears the check marks on the ten category menu
    ''' items and closes Form41.
    ''' </summary>
    Public Sub MENU4A_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MENU4A.Click
        ' i walks slots 1 to Dmax of SDop5 and SDop6, and j walks Chk 1 to 20; index 0 of each
        ' array is left alone.
        Dim i, j As Short
        ' Cancel leaves every condition as it was.
        Dim Res As DialogResult = MessageBox.Show("      検索条件を初期化します", "検索条件解除", MessageBoxButtons.OKCancel)
356:     If Res = System.Windows.Forms.DialogResult.OK Then
347:         GB2 = 0
349:         For i = 1 To Dmax
351:             SDop5(i) = 0
353:             SDop6(i) = 0
355:         Next i

357:         TR = "00000000000000000000"
358:         For j = 1 To 20
            ' All twenty flags are cleared, but only Chk(1) to Chk(10) are copied to menu check
            ' marks below. TR, set just before this loop, holds twenty '0' characters, the same
            ' count as the flags cleared here.
            Chk(j) = False
360:         Next j

361:         DefInstance.MENU11.Checked = Chk(1) 'USER/SYSTEM1
362:         DefInstance.MENU12.Checked = Chk(2) 'USER/SYSTEM2
363:         DefInstance.MENU13.Checked = Chk(3) 'USER/SYSTEM3
364:         DefInstance.MENU14.Checked = Chk(4) 'USER/SYSTEM4
365:         DefInstance.MENU15.Checked = Chk(5) 'USER/SYSTEM5
366:         DefInstance.MENU16.Checked = Chk(6) 'USER/SYSTEM6
367:         DefInstance.Menu17.Checked = Chk(7) 'USER/SYSTEM7
368:         DefInstance.Menu18.Checked = Chk(8)
369:         DefInstance.Menu19.Checked = Chk(9)
370:         DefInstance.Menu1a.Checked = Chk(10)
371:         Form41.DefInstance.Close()
372:     End If

    End Sub

    ''' <summary>
    ''' Runs KENSAKU2(0) before Form51 is shown and focused.
    ''' </summary>
    Public Sub MENU51_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MENU51.Click
        Cursor.Current = Cursors.WaitCursor
        ' KENSAKU2 is called with 0 here, and no other handler in this class calls it.
        KENSAKU2(0)
377:     Form51.DefInstance.Show()
378:     Form51.DefInstance.Focus()
        Cursor.Current = Cursors.Default

    End Sub
    ''' <summary>
    ''' Opens Form53 as the list search, titled リスト検索. KENSAKU(10) and then KENSAKU1A(0) run before
    ''' Show. MENU61_Click reuses the same form with argument 1 and another title, and those two
    ''' values are the only differences between the two uses.
    ''' </summary>
    Public Sub MENU53_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MENU53.Click
        Cursor.Current = Cursors.WaitCursor
        Form53.DefInstance.Text = "リスト検索"
        KENSAKU(10)
        KENSAKU1A(0)
        Form53.DefInstance.Show()
        Form53.DefInstance.Focus()
        Cursor.Current = Cursors.Default

    End Sub
    ''' <summary>
    ''' Only shows and focuses Form54. Unlike the Form51 and Form53 menus, it runs no preparation
    ''' call and sets no wait cursor first.
    ''' </summary>
    Public Sub MENU54_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MENU54.Click
383:     Form54.DefInstance.Show()
384:     Form54.DefInstance.Focus()

    End Sub
    ''' <summary>
    ''' Registered-species list (登録種一覧表示) on the same Form53 as MENU53_Click, with KENSAKU1A(1) in
    ''' place of 0 and a coloured Label1.
    ''' </summary>
    Public Sub MENU61_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MENU61.Click

        Cursor.Current = Cursors.WaitCursor
        Form53.DefInstance.Text = "登録種一覧表示"
        KENSAKU(10)
        ' FromOle reads the low byte as red, so &HFFFF80 gives red 80 hex with green and blue at
        ' FF hex. MENU53_Click never sets this colour, so after this menu has run, a later list
        ' search on the same Form53 instance keeps it.
        Form53.DefInstance.Label1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFF80)

        KENSAKU1A(1)
        Form53.DefInstance.Show()
        Form53.DefInstance.Focus()
        Cursor.Current = Cursors.Default

    End Sub
    ''' <summary>
    ''' Same action as MENU4A_Click, including its confirmation. MENU62 is passed as the sender,
    ''' which MENU4A_Click does not read.
    ''' </summary>
    Public Sub MENU62_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MENU62.Click
        MENU4A_Click(MENU62, New System.EventArgs())
    End Sub
    Public Sub MENU66_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MENU66.Click
        ' On OK, End stops the program at once without the normal form closing sequence, so
        ' MDIForm1_Closing and its WinHelp calls do not run on this path. Cancel does nothing.
        Dim Res As DialogResult = MessageBox.Show("　　プログラムを終了します", "seシステム　Ver 3.9", MessageBoxButtons.OKCancel)
399:     If Res = System.Windows.Forms.DialogResult.OK Then End
    End Sub
    Public Sub MENU7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MENU7.Click

    End Sub

    ''' <summary>
    ''' Lets the user pick a data file in Form73's dialog and calls F73DB only after OK. Cancel
    ''' changes nothing.
    ''' </summary>
    Public Sub MENU71_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MENU71.Click

        ' Two filter entries, .dat and .txt files first and then all files; the first entry is the
        ' one selected when the dialog opens.
        Form73.DefInstance.OpenFileDialog1.Filter = "データファイル(*.dat;*.txt)|*.dat;*.txt|すべてのファイル(*.*)|*.*"


         'ダイアログを表示する
         If Form73.DefInstance.OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK then

            Try
                F73DB()
            Catch ex As Exception
                ' Any exception from F73DB is reported by its message text alone, and the menu
                ' then returns normally.
                MessageBox.Show(ex.Message)
            End Try
        End If

    End Sub
    ''' <summary>
    ''' Image import through Form72's dialog. OverUpCheck is set False before the dialog opens, even
    ''' if the user then cancels.
    ''' </summary>
    Public Sub MENU72_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MENU72.Click
        ' Clearing FileName stops the dialog from offering the file chosen last time.
        Form72.DefInstance.OpenFileDialog1.FileName = ""
365:     OverUpCheck = False

        ' The pattern part also accepts .jpeg, although the description lists only bmp, gif and
        ' jpg.
        Form72.DefInstance.OpenFileDialog1.Filter = "データファイル(*.bmp;*.gif;*.jpg)|*.bmp;*.gif;*.jpg;*.jpeg|すべてのファイル(*.*)|*.*"


        'ダイアログを表示する
        If Form72.DefInstance.OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            Try
                ' F72DB runs only after OK, and any exception it throws is shown as a plain
                ' message.
                F72DB()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If

    End Sub
    ''' <summary>
    ''' Has no body. MENU73_Click keeps its Enabled state in step with the toolbar.
    ''' </summary>
    Public Sub MENU74_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MENU74.Click

    End Sub
    ''' <summary>
    ''' Shows help by trying, in order, sehelp.chm in the working folder, the same name under SPRP,
    ''' and finally helpindex with the HTML page in HelpFileName.
    ''' </summary>
    Public Sub Menu91_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Menu91.Click

        Dim helpFile As String
        helpFile = "sehelp.chm" ' ヘルプファイル

        ' An exception from ShowHelp on either .chm path becomes a message saying the help file
        ' was not found.
        Try
            'ヘルプファイルを表示する 
            If ExistFile(helpFile) = True Then
                ' The first existing path wins. ExistFile is checked before ShowHelp, so a missing
                ' .chm falls through to the next choice rather than to the Catch.
                Help.ShowHelp(Me, helpFile)
            ElseIf ExistFile(SPRP + helpFile) = True Then
                Help.ShowHelp(Me, SPRP + helpFile)
            Else
                helpindex()
            End If
        Catch ex As Exception
            ' Reached only when ShowHelp throws on one of the .chm paths, because helpindex
            ' catches its own errors.
            MessageBox.Show("ヘルプファイルが見つかりません")
        End Try
    End Sub
    ''' <summary>
    ''' Shows the fixed about text in one message box. vbLf joins the lines, and the trailing
    ''' underscores continue one statement across several source lines.
    ''' </summary>
    Public Sub MENU94_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MENU94.Click
414:     MessageBox.Show(" 　　　生物検索システムツール" + vbLf + _
        "          　　「 ＳＥシステム 」" + vbLf + _
        "                　 Ver. 3.90" + vbLf + _
        "Copyright(C) 1995-2022 Kaito Mizusawa", " バージョン情報", MessageBoxButtons.OK)
    End Sub
    Private Sub MDIForm1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub MENU64_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Category 6 version of MENU11_Click, wired to MENU16. Example: with GSB11(6) = 5 and only
    ''' S6.jpg present under SPRP, the first three checks fail and the fourth loads SPRP + S6.jpg.
    ''' Command3 to Command5 are then visible, and Cap1 runs with GB1 = 6 and GSB1 = 5.
    ''' </summary>
    Private Sub MENU16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MENU16.Click
1:      On Error GoTo 75
2:      GF1 = True
3:      Cursor.Current = Cursors.WaitCursor
4:      Form41.DefInstance.Close()

5:      Form11.DefInstance.Text = Komoku(6, 0)
6:      GB1 = 6    '画面一覧を表示した科・名の番号を設定
7:      GSB1 = GSB11(6)
8:      Select Case GSB1
            Case 2
9:             Form11.DefInstance.Command3.Visible = False
10:             Form11.DefInstance.Command4.Visible = False
11:             Form11.DefInstance.Command5.Visible = False
12:             Form11.DefInstance.Command6.Visible = False
13:             Form11.DefInstance.Command7.Visible = False
14:             Form11.DefInstance.Command8.Visible = False
15:         Case 3
16:             Form11.DefInstance.Command3.Visible = True
17:             Form11.DefInstance.Command4.Visible = False
18:             Form11.DefInstance.Command5.Visible = False
19:             Form11.DefInstance.Command6.Visible = False
20:             Form11.DefInstance.Command7.Visible = False
21:             Form11.DefInstance.Command8.Visible = False
22:         Case 4
23:             Form11.DefInstance.Command3.Visible = True
24:             Form11.DefInstance.Command4.Visible = True
25:             Form11.DefInstance.Command5.Visible = False
26:             Form11.DefInstance.Command6.Visible = False
27:             Form11.DefInstance.Command7.Visible = False
28:             Form11.DefInstance.Command8.Visible = False
29:         Case 5
30:             Form11.DefInstance.Command3.Visible = True
31:             Form11.DefInstance.Command4.Visible = True
32:             Form11.DefInstance.Command5.Visible = True
33:             Form11.DefInstance.Command6.Visible = False
34:             Form11.DefInstance.Command7.Visible = False
35:             Form11.DefInstance.Command8.Visible = False
36:         Case 6
37:             Form11.DefInstance.Command3.Visible = True
38:             Form11.DefInstance.Command4.Visible = True
39:             Form11.DefInstance.Command5.Visible = True
40:             Form11.DefInstance.Command6.Visible = True
41:             Form11.DefInstance.Command7.Visible = False
42:             Form11.DefInstance.Command8.Visible = False

43:         Case 7
44:             Form11.DefInstance.Command3.Visible = True
45:             Form11.DefInstance.Command4.Visible = True
46:             Form11.DefInstance.Command5.Visible = True
47:             Form11.DefInstance.Command6.Visible = True
48:             Form11.DefInstance.Command7.Visible = True
49:             Form11.DefInstance.Command8.Visible = False
50:         Case 8
51:             Form11.DefInstance.Command3.Visible = True
52:             Form11.DefInstance.Command4.Visible = True
53:             Form11.DefInstance.Command5.Visible = True
54:             Form11.DefInstance.Command6.Visible = True
55:             Form11.DefInstance.Command7.Visible = True
56:             Form11.DefInstance.Command8.Visible = True
57:     End Select
58:     If ExistFile("S6.GIF") = True Then
59:         Form11.DefInstance.Image1.Image = System.Drawing.Image.FromFile("S6.GIF")
60:     ElseIf ExistFile(SPRP + "S6.GIF") = True Then
61:         Form11.DefInstance.Image1.Image = System.Drawing.Image.FromFile(SPRP + "S6.GIF")

62:     ElseIf ExistFile("S6.jpg") = True Then
63:         Form11.DefInstance.Image1.Image = System.Drawing.Image.FromFile("S6.jpg")
64:     ElseIf ExistFile(SPRP + "S6.jpg") = True Then
65:         Form11.DefInstance.Image1.Image = System.Drawing.Image.FromFile(SPRP + "S6.jpg")
66:     Else
67:         Cursor.Current = Cursors.Default
68:         MessageBox.Show("S6ファイルがロードできません", "メッセージ", MessageBoxButtons.OK)
69:         Exit Sub
70:     End If
71:     Cap1()
72:     Cursor.Current = Cursors.Default
73:     Form11.DefInstance.Focus()


74:    Exit Sub
75:     Cursor.Current = Cursors.Default
76:     MessageBox.Show("S6ファイルがロードできません", "メッセージ", MessageBoxButtons.OK)
77:     Resume Next

    End Sub

    ''' <summary>
    ''' Opens the page named in HelpFileName with this form as parent. Any exception becomes the
    ''' not-found message, so the caller's Catch is not reached from here.
    ''' </summary>
    Private Sub helpindex()
3150:   Try

            Help.ShowHelp(Me, helpFileName)
    Catch ex As Exception
3153:       MessageBox.Show("ヘルプファイルが見つかりません")

3154:   End Try
    End Sub


    Private Sub MENU9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MENU9.Click

    End Sub
    Private Sub MENU5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MENU5.Click

    End Sub

    Private Sub ToolStripButton15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' ken01 also raises ToolStrip1.ItemClicked, which opens its search screen; this handler adds
    ''' nothing.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ken01.Click

    End Sub

    ''' <summary>
    ''' Routes toolbar clicks by Tag to the matching menu handler, passing the menu item as sender,
    ''' so each toolbar button does what its menu entry does. Every item needs a Tag, because
    ''' ToString is called on it directly; a tag that matches no case does nothing.
    ''' </summary>
    Private Sub ToolStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStrip1.ItemClicked
        Select Case e.ClickedItem.Tag.ToString()

            ' ken01 to ken03 open the plain, AI and fuzzy search screens, in that order.
            Case "ken01"
                MENU41_Click(MENU41, New System.EventArgs())
            Case "ken02"
                MENU42_Click(MENU42, New System.EventArgs())
            Case "ken03"
                MENU43_Click(MENU43, New System.EventArgs())
            ' ken04 to ken06 are the three illustrated searches, again in the order plain, AI,
            ' fuzzy.
            Case "ken04"
                MENU45_Click(MENU45, New System.EventArgs())
            Case "ken05"
                MENU46_Click(MENU46, New System.EventArgs())
            Case "ken06"
                MENU47_Click(MENU47, New System.EventArgs())
            ' ken07 to ken09 open Form51, the list search on Form53 and Form54, in that order.
            Case "ken07"
                MENU51_Click(MENU51, New System.EventArgs())
            Case "ken08"
                MENU53_Click(MENU53, New System.EventArgs())
            Case "ken09"
                MENU54_Click(MENU54, New System.EventArgs())
            ' kai01 clears all search conditions after the user confirms.
            Case "kai01"
                MENU62_Click(MENU62, New System.EventArgs())
            ' opt01 starts the image import dialog.
            Case "opt01"
                MENU72_Click(MENU72, New System.EventArgs())
            ' HE opens help. Its own HE_Click handler is empty, so this case is what does the
            ' work.
            Case "HE"
                Menu91_Click(Menu91, New System.EventArgs())

        End Select
    End Sub

    ''' <summary>
    ''' Shows or hides the toolbar, keeps MENU73's check mark and MENU74's Enabled state in step
    ''' with it, and resizes the default window.
    ''' </summary>
    Private Sub MENU73_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MENU73.Click
        ' The test reads the current visibility, so each click flips the toolbar to the other
        ' state.
        If ToolStrip1.Visible = True Then
            ToolStrip1.Visible = False
            MENU74.Enabled = False
            MENU73.Checked = False
            ' Height is 60 without the toolbar and 85 with it, and both values are set on the
            ' default instance rather than on Me.
            DefInstance.Height = 60

        Else
            ToolStrip1.Visible = True
            MENU73.Checked = True
            MENU74.Enabled = True
            DefInstance.Height = 85
        End If
    End Sub

    Private Sub ToolStripProgressBar1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click

    End Sub

    ''' <summary>
    ''' HE clicks are handled through ToolStrip1_ItemClicked, which calls Menu91_Click.
    ''' </summary>
    Private Sub HE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HE.Click

    End Sub

    Private Sub ToolStripSeparator2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ToolStripSeparator1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ToolStripSeparator3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ToolStripSeparator4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
