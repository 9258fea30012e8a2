' Holds the shared state and routines of a search over records, each a name, a code string of
' feature values and a family, read from a data file into parallel arrays, with feature headings
' and value texts from KOMOKU.TXT. MAIN or F73DB loads the records, then main2, main3 and main4
' read the texts, the optional per-record weights and the number of features in use. The user's
' answers sit in TR, one digit per feature. KENSAKU scores every record against TR into SD2 and
' fills the ListSD arrays and KnumH with the records that pass; KAMEI51 and Sname build the same
' lists by family or by name instead. KENSAKU1, KENSAKU1A, KensakuG1 and LIST54 display those
' lists, while PTname, KoHyo, Qpic and F72DB show one record's features or pictures, looking for
' each picture first by bare name and then under the folder in SPRP.
Option Strict Off
Option Explicit On

Module SE10
	''' <summary>
	''' Indexed by feature 0 to 20; main2 sets each to the highest value number from 1 to 8 found
	''' for that feature in KOMOKU.TXT, and leaves 0 where a feature has none.
	''' </summary>
	Public GSB11(20) As Integer
	Public GSB1 As Integer
	Public GSB2 As Integer
	Public GB1 As Integer
	Public GB2 As Integer
	Public GF1 As Integer
	Public GF2 As Integer
	Public PA1 As Single
	Public PB1 As Single
	Public PAL2 As Single
	Public PBL2 As Single
	Public PAT3 As Single
	Public PBT3 As Single
	Public PXIM As Single
	Public Che01 As Boolean
	Public Che02 As Boolean
	Public Che03 As Boolean
	Public Che04 As Boolean
	Public Che11 As Boolean
	Public QCheck As Boolean
	Public RCheck As Boolean
	Public OverUpCheck As Boolean
	Public PTiL As Single
	Public PTiT As Single
	Public MouX As Single
	Public MouY As Single
	Public pintDownX As Single
	Public pintDownY As Single
	Public MouX1 As Single
	Public MouY1 As Single
	Public MouX2 As Single
	Public MouY2 As Single
	Public MouX3 As Single
	Public MouY3 As Single
	Public MouX4 As Single
	Public MouY4 As Single
	Public PTitle As String
	Public PZoom As Short
	Public PLTok As Single
	Public PTTok As Single
	Public PXTok As Single
	''' <summary>
	''' Command codes for the wCommand argument of the WinHelp declaration below.
	''' </summary>
	Public Const HELP_CONTEXT As Short = &H1s
	Public Const HELP_QUIT As Short = &H2s
	Public Const HELP_INDEX As Short = &H3s
	Public Const HELP_HELPONHELP As Short = &H4s
	Public Const HELP_SETINDEX As Short = &H5s
	Public Const HELP_KEY As Short = &H101s
	Public Const HELP_MULTIKEY As Short = &H201s
	Public SPRP As String
	''' <summary>
	''' Parallel record arrays filled by MAIN and F73DB, one data line per index from 1: SD1 the
	''' name, SD3 the code string and SD4 the family, while SD2 is the mismatch score KENSAKU
	''' computes. At most 2001 records fit.
	''' </summary>
	Public SD1(2001) As String 'データ(sedat)
	Public SD2(2001) As Short
	''' <summary>
	''' SD3 as the search reads it: character 2k (k from 1 to 10) is the value of feature k and
	''' character 2k - 1 a second value; characters 21-23, 24-26 and 27-29 list the values allowed
	''' for the letters A/H, B/I and C/J, and character 30 selects a row-11 label.
	''' </summary>
	Public SD3(2001) As String
	Public SD4(2001) As String
	Public SprDat1 As String
	''' <summary>
	''' Filled by main3 from seoption.txt at the same index as the records: SDop3 is a digit string
	''' KENSAKU reads by column and SDop4 a single level; SDop5 and SDop6 receive the weights and
	''' percentages KENSAKU computes.
	''' </summary>
	Public SDop1(2001) As String 'データ(seoption)
	Public SDop2(2001) As Short
	Public SDop3(2001) As String
	Public SDop4(2001) As Short
	Public SDop5(2001) As Short
	Public SDop6(2001) As Short
	Public Lname(2001) As String 'データ(sname.dat)
	Public Tname As String
	''' <summary>
	''' Result lists indexed from 1 to KnumH. ListSD2 is a fixed-width row: a marker in column 1, a
	''' running number in columns 2-6, the name in columns 7-30 and the family after it; ListSD1 is
	''' a readable "name (family)" line and ListSD3 the record's code string.
	''' </summary>
	Public ListSD1(2001) As String
	Public ListSD2(2001) As String
	Public ListSD3(2001) As String
	''' <summary>
	''' Copies of the result lists taken by KensakuG1, with KGnumH as their count, so the picture
	''' view keeps its entries when a later search rewrites ListSD.
	''' </summary>
	Public ListGSD1(2001) As String
	Public ListGSD2(2001) As String
	Public ListGSD3(2001) As String
	''' <summary>
	''' Number of records loaded; every per-record loop runs from 1 to Dmax. main3 replaces it with
	''' the number of option records it reads.
	''' </summary>
	Public Dmax As Short
	''' <summary>
	''' Number of entries in the current result lists.
	''' </summary>
	Public KnumH As Short
	Public KGnumH As Short
	''' <summary>
	''' Twenty characters, one per feature: a digit is the chosen value and "0" means no choice.
	''' MAIN and SHOKI reset it to all zeros; Cap1 and KENSAKU read position k for feature k.
	''' </summary>
	Public TR As String
	''' <summary>
	''' Check marks of the feature menus; F73DB copies Chk(k) to the menu of feature k.
	''' </summary>
	Public Chk(21) As Boolean
	''' <summary>
	''' Komoku(k, 0) is the heading of feature k and Komoku(k, n) the text of its value n; row 11
	''' holds the labels picked by SD3 character 30, and Komoku(12, 0) becomes the main window
	''' title.
	''' </summary>
	Public Komoku(21, 10) As String
	''' <summary>
	''' Number of features whose menus are shown, counted by main4 from the headings.
	''' </summary>
	Public KomokuMax As Short
	''' <summary>
	''' MDIForm1_Activated sets it to 2 once the data is loaded and the menu is named.
	''' </summary>
	Public Startbigin As Short
	''' <summary>
	''' A Declare without a charset modifier marshals strings as ANSI, matching the WinHelpA entry
	''' point of user32.
	''' </summary>
	Public Declare Function WinHelp Lib "user32" Alias "WinHelpA" (ByVal hWnd As Integer, ByVal lpHelpFile As String, ByVal wCommand As Integer, ByVal dwData As Integer) As Integer
	'構造体あり
	Public Structure MULTIKEYHELP
		Dim mkSize As Short
		''' <summary>
		''' Fixed-length fields marshal inline as one and 253 characters, so the structure keeps a
		''' fixed size when passed to unmanaged code.
		''' </summary>
		<VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=1)> Public mkKeylist As String
		<VBFixedString(253), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=253)> Public szKeyphrase As String
	End Structure

	'KAMEI CALL BY MENUE 50
	Public Sub Cap1()
		' Opens the choice dialog for feature GB1 and focuses the button of its current value. GB1
		' must be from 1 to 20: it indexes Komoku and is the start position for Mid on TR, which
		' rejects 0.
		Form11.DefInstance.Text = Komoku(GB1, 0) & "  (わからない場合は無理をせずに不明を選んで下さい。）"
		GB2 = 0
		Form11.DefInstance.Show()
		Dim GB11 As String
		' Reads the current choice; e.g. TR "00300000000000000000" with GB1 = 3 gives "3", so the
		' title names value 3 and Command3 takes focus. A "0" leaves GB2 at 0.
		GB11 = Mid(TR, GB1, 1)
        If GB11 <> "0" Then
            Form11.DefInstance.Text = Komoku(GB1, 0) & "  現在 " & GB11 & " 番が選択されています。"
            GB2 = Val(GB11)
        End If
        Select Case GB2
			Case 1
				Form11.DefInstance.Command1.Focus()
			Case 2
				Form11.DefInstance.Command2.Focus()
			Case 3
				Form11.DefInstance.Command3.Focus()
			Case 4
				Form11.DefInstance.Command4.Focus()
			Case 5
				Form11.DefInstance.Command5.Focus()
			Case 6
				Form11.DefInstance.Command6.Focus()
			Case 7
				Form11.DefInstance.Command7.Focus()
			' No choice, as well as the values 8 and 9, lands here.
			Case Else
				Form11.DefInstance.Command9.Focus()
		End Select
	End Sub


	'KAMEI CALL BY MENUE 21
	Public Function ExistFile(ByVal FileName As String) As Boolean
        ' Tests for a file by opening it for input and closing it. Error 53 (file not found) makes
        ' the result False, and the handler resumes past the failing line and leaves through
        ' ExitFunction. Callers test the result both as = True and as = 0.
        On Error GoTo ErrorHandler
        Dim FileNum As Short
        FileNum = FreeFile()
        ExistFile = True
        FileOpen(FileNum, FileName, OpenMode.Input)
        FileClose(FileNum)
ExitFunction:
        Exit Function

ErrorHandler:
        Select Case Err.Number
            Case 53
                ExistFile = False
            Case Else
                ExistFile = Err.Number
        End Select
        Resume Next
    End Function

	'KAMEI CALL BY MENUE

	Public Sub F72DB()
		Dim VW As Integer
		Dim VH As Integer
		Dim VIW As Integer
		Dim Zoom As Integer
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
		QCheck = False
		' The window's width is taken before the new picture loads, so a window already on screen
		' keeps its width.
		VW = Form43b.DefInstance.Width

        Dim Spath As String = Form72.DefInstance.OpenFileDialog1.FileName
        Dim filename = System.IO.Path.GetFileName(Spath)

        ' With no file chosen, the message is shown and Form43b is left unchanged.
        If Spath <> "" Then
            ' The old image is disposed only after the new one is in place; Bitmap.FromFile keeps
            ' its file open until the image is disposed, so this also releases the old file.
            Dim Oimage As System.Drawing.Image = Form43b.DefInstance.Image1.Image
            Form43b.DefInstance.Image1.Image = System.Drawing.Bitmap.FromFile(Spath)
            If Not Oimage Is Nothing Then Oimage.Dispose()
        Else
            System.Windows.Forms.Cursor.Current = Cursors.Default
            MessageBox.Show("画像ファイルがロードできません", Spath, MessageBoxButtons.OK)
            Exit Sub
        End If
        ' With OverUpCheck set the picture is swapped in without resizing or retitling the window.
        If OverUpCheck = False Then
            If Form43b.DefInstance.Visible Then
                VIW = Form43b.DefInstance.Image1.Image.Width
                VH = Form43b.DefInstance.Image1.Image.Height
                Form43b.DefInstance.Image1.SizeMode = PictureBoxSizeMode.Zoom
                Form43b.DefInstance.Width = VW
                ' Height follows the picture's aspect ratio: width 800 and a 1600×1200 picture
                ' give 800 × 1200 / 1600 = 600.
                Form43b.DefInstance.Height = VW * VH / VIW
                Form43b.DefInstance.Show()
            Else
                Form43b.DefInstance.Show()
                ' A hidden window is sized to the picture plus 16 and 39 for its frame, so the
                ' picture opens at full size.
                Form43b.DefInstance.Width = Form43b.DefInstance.Image1.Image.Width + 16
                Form43b.DefInstance.Height = Form43b.DefInstance.Image1.Image.Height + 39
            End If
            Form43b.DefInstance.Image1.Left = 0
            Form43b.DefInstance.Image1.Top = 0
            ' The stored mouse-down point is reset together with the picture position.
            pintDownX = 0
            pintDownY = 0
            System.Windows.Forms.Cursor.Current = Cursors.Default
            ' Zoom in percent is the box width over the picture width: a 400-wide box on an
            ' 800-wide picture gives 50.
            Zoom = 100 * Form43b.DefInstance.Image1.Width / Form43b.DefInstance.Image1.Image.Width
            Form43b.DefInstance.Text = filename & " " & Str(Form43b.DefInstance.Image1.Image.Width) & "×" & Str(Form43b.DefInstance.Image1.Image.Height) & " 　　" & Zoom & "%"
            Form43b.DefInstance.Focus()
        End If
	End Sub


	'KOMOKU.TXT
	''' <summary>
	''' Reads KOMOKU.TXT under SPRP: records of feature k, value n and text, giving Komoku(k, n).
	''' GSB11(k) becomes the highest n from 1 to 8, the number of choice buttons.
	''' </summary>
	Public Sub main2()
		Dim k, n As Short
		Dim Ktext As String
		Dim filenum As Integer
		' Clearing first makes rows and values absent from the file read as empty, which main4
		' relies on when it counts the headed features.
		For k = 0 To 21
			For n = 0 To 10
				Komoku(k, n) = ""
			Next n
		Next k
		For k = 0 To 20
			GSB11(k) = 0
		Next k
		Try
			filenum = FreeFile()
			FileOpen(filenum, SPRP & "KOMOKU.TXT", OpenMode.Input)
			' Each record is three comma-separated fields read by Input; a k above 21 or an n
			' above 10 lies outside Komoku, raises, and ends the load in the Catch with the
			' message for its error number.
			While Not EOF(filenum)
				Input(filenum, k)
				Input(filenum, n)
				Input(filenum, Ktext)
				Komoku(k, n) = Ktext
				' Only values 1 to 8 of features 0 to 20 count toward GSB11; value 0 is the
				' heading. E.g. records (3,1), (3,2) and (3,5) give GSB11(3) = 5.
				If n >= 1 And n <= 8 And k <= 20 Then
					If n > GSB11(k) Then GSB11(k) = n
				End If
			End While
			FileClose(filenum)
		Catch ex As Exception
			' FileClose without arguments closes every file the program has open.
			FileClose()
			' The runtime sets Err inside the Catch, so error 53 singles out a missing KOMOKU.TXT.
			Select Case Err.Number
				Case 53  '53=ファイルがない
					MessageBox.Show("項目ファイル（KOMOKU.TXT）がみつかりません", "エラーメッセージ", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
				Case Else
					MessageBox.Show("エラー番号" & Str(Err.Number) & "のエラーです", "エラーメッセージ", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
			End Select
		End Try
	End Sub

	'CALL BY MENU 71
	''' <summary>
	''' Loads the data file chosen in Form73 as MAIN loads SEDAT.TXT. Pictures, options and
	''' synonyms then come from its folder. Errors reach MENU71_Click.
	''' </summary>
	Public Sub F73DB()
		Dim kamei, k As Short
		Dim filenum As Integer
		Dim Fpath As String
		SprDat1 = Form73.DefInstance.OpenFileDialog1.FileName
		' SPRP becomes the chosen file's folder with a trailing separator, e.g. C:\data\se.txt
		' gives C:\data\, so later reads can append plain file names.
		Fpath = System.IO.Path.GetDirectoryName(SprDat1) & System.IO.Path.DirectorySeparatorChar
		SPRP = Fpath
		filenum = FreeFile()
		FileOpen(filenum, SprDat1, OpenMode.Input)
		' The Finally closes the file on success or failure; a read that fails has already
		' overwritten the entries before it and propagates to the caller.
		Try
			kamei = 1
			While Not EOF(filenum)
				Input(filenum, SD1(kamei))
				Input(filenum, SD3(kamei))
				Input(filenum, SD4(kamei))
				kamei = kamei + 1
			End While
			' Dmax counts the records read: three lines leave kamei at 4 and Dmax at 3.
			Dmax = kamei - 1
		Finally
			FileClose(filenum)
		End Try
		' Order matters: main2 must fill Komoku before main4 counts headings, and SHOKI clears the
		' choices left from the previous data.
		main2()
		main3()
		main4()
		' main3 takes SPRP from the command line when the program was started with one.
		SPRP = Fpath
		SHOKI()
		MDIForm1.DefInstance.Text = Komoku(12, 0)
		' The ten feature menus in feature order, so M(k - 1) belongs to feature k.
		Dim M() As MenuItem = {MDIForm1.DefInstance.MENU11, MDIForm1.DefInstance.MENU12, MDIForm1.DefInstance.MENU13, MDIForm1.DefInstance.MENU14, MDIForm1.DefInstance.MENU15, MDIForm1.DefInstance.MENU16, MDIForm1.DefInstance.Menu17, MDIForm1.DefInstance.Menu18, MDIForm1.DefInstance.Menu19, MDIForm1.DefInstance.Menu1a}
		For k = 1 To 10
			' Menu text is the heading plus an access key: Chr(64 + k) gives "A" for k = 1 and "J"
			' for k = 10.
			M(k - 1).Text = Komoku(k, 0) & "(&" & Chr(64 + k) & ")"
			' Menus beyond KomokuMax are hidden; the checks mirror Chk, which SHOKI has just
			' cleared.
			M(k - 1).Visible = (k <= KomokuMax)
			M(k - 1).Checked = Chk(k)
		Next k
	End Sub


	'KAMEI CALL BY MENUE 51

	Public Sub KAMEI51()
		Dim k1 As String
		Dim k2 As String
		Dim k3 As String
		Dim K4 As String
		Dim k As Short
		Dim ki As Short
		Dim k5 As String
		Dim kj As Short
		Dim F As String
		Dim knumF As Short
		Dim KSB3 As String
		Dim i As Short
		' Only the first Dmax entries of the result lists are cleared before refilling.
		For i = 1 To Dmax
			ListSD1(i) = ""
			ListSD2(i) = ""
			ListSD3(i) = ""
		Next i
		Tname = ""
		' GF2 = 3 makes KensakuG1 hide the percentage labels for a family list.
		GSB2 = 1
		GF2 = 3
		' SB holds one "name/code*family" string per hit; its Object elements compare as strings
		' in the sort below.
		Dim SB(Dmax + 1) As Object

		F = Form51.DefInstance.List1.Text
		Form51.DefInstance.Label2.Text = F & "科"

		KnumH = 0
		knumF = 0
		For i = 1 To Dmax
			SB(i) = ""
		Next i

        ' Keeps records whose family begins with the selected text F, compared character by
        ' character over Len(F), so a two-character F matches every family starting with those two
        ' characters; an empty F keeps every record.
        For i = 1 To Dmax
            For kj = 1 To Len(F)
                If Mid(F, kj, 1) = Mid(SD4(i), kj, 1) Then
                Else
                    GoTo ntifn51
                End If
            Next kj
            KnumH = KnumH + 1
            knumF = knumF + 1
            ' Packing the three fields lets one sort carry them together, and the name leads, so
            ' the order is by name. A name must not contain "/" and a code must not contain "*",
            ' or the split below cuts in the wrong place.
            SB(knumF) = SD1(i) & "/" & SD3(i) & "*" & SD4(i)
ntifn51:
        Next i

        ' Selection sort over 1 to KnumH: each pass swaps the smallest remaining entry into
        ' position i.
        For i = 1 To KnumH
            K4 = SB(i)
            kj = i
            For ki = i + 1 To KnumH
                If SB(ki) < K4 Then
                    K4 = SB(ki)
                    kj = ki
                End If
            Next ki
            k1 = SB(i)
            SB(i) = SB(kj)
            SB(kj) = k1
        Next i

		For knumF = 1 To KnumH
			' Splits the packed string back: "Ab/1203*Cd" gives name Ab, code 1203 and family Cd.
			k = InStr(SB(knumF), "/")
			ki = InStr(SB(knumF), "*")
			k1 = Left(SB(knumF), k - 1)
            k2 = Mid(SB(knumF), k + 1, ki - k - 1)
            K4 = Mid(SB(knumF), ki + 1, 30)
            ' Str gives a leading space; Mid(…, 2, 5) drops it and leaves a five-character
            ' left-aligned number, so 12 becomes "12   ".
            k5 = Str(knumF) & "       "
            k5 = Mid(k5, 2, 5)
			' Column 1 blank, number in 2-6, name padded or cut into 7-30, then the family in
			' parentheses cut to 18; this keeps the name where Mid(ListSD2, 7, 24) reads it.
			k3 = " " & k5 & k1 & "                              "
			k3 = Mid(k3, 1, 30)
            KSB3 = "(" & K4 & ")               "
            KSB3 = Mid(KSB3, 1, 18)

            ListSD1(knumF) = "  " & k1 & " (" & K4 & ")"
            ListSD2(knumF) = k3 & KSB3
            ListSD3(knumF) = k2
        Next knumF

        Form51.DefInstance.List2.Items.Clear()

        If KnumH = 0 Then
			Form51.DefInstance.Label5.Text = "　該当するものがありません"
		Else
			Form51.DefInstance.Label5.Text = "　以上 " & KnumH & " 種 です"
            For i = 1 To KnumH
                ' Only the number and name columns go into List2.
                SB(i) = Left(ListSD2(i), 30)
                Form51.DefInstance.List2.Items.Add(SB(i))
            Next i
        End If
	End Sub


	'Kensaku1
	Public Sub KENSAKU(ByVal Fasi As Short)
		Dim k1 As String
		Dim Ksub As Short
		Dim i As Short
		Dim kominum As Short
		Dim knum As Short
		Dim komusub As Short
		Dim Ksub1 As Short
		Dim KSB1 As String
		Dim KSB2 As String
		Dim KSB3 As Integer
        Dim I1 As Short
        Dim I2, I3, ZKAKU As Short
		For i = 1 To Dmax
			ListSD1(i) = ""
			ListSD2(i) = ""
			ListSD3(i) = ""
		Next i
		Tname = ""

		' SDop5 is cleared for every record because it is refilled by list position further down.
		For i = 1 To Dmax
			SDop5(i) = 0
		Next i

		' kominum keeps the mode as called; Fasi itself becomes 0 for mode 10.
		kominum = Fasi
		If Che11 = True Then
			Form41.DefInstance.Button1.Visible = True
			Form41.DefInstance.ComboBox1.Visible = True
			Form41.DefInstance.ComboBox2.Visible = True
			Form41.DefInstance.ComboBox3.Visible = True
		End If
		' Mode 10 lists every record: all scores are 0 and Fasi becomes 0, so each record passes
		' the threshold of 1.
		If Fasi = 10 Then
			Fasi = 0
			For i = 1 To Dmax
				SD2(i) = 0
			Next i
		Else
			For i = 1 To Dmax  'すべてのデータに与点
				SD2(i) = 0
			Next i

			For i = 1 To Dmax 'シソーラスの挿入る必要アリ
                ' SD2 counts mismatches over features 1 to 10, comparing TR character k with SD3
                ' character 2k. An unanswered feature or a stored 0 or X never counts; A/H, B/I
                ' and C/J accept any value listed in characters 21-23, 24-26 or 27-29, D accepts
                ' any in 21-26, and any other character must equal the choice.
                For Ksub = 1 To 10
                    KSB1 = Mid(TR, Ksub, 1)
                    If KSB1 = "0" Or Mid(SD3(i), 2 * Ksub, 1) = "0" Or Mid(SD3(i), 2 * Ksub, 1) = "X" Then 'Fasi = 10 又はデータがゼロか不定なら与点なし
                        SD2(i) = SD2(i)
                    ElseIf Mid(SD3(i), 2 * Ksub, 1) = "A" Or Mid(SD3(i), 2 * Ksub, 1) = "H" Then
                        If KSB1 = Mid(SD3(i), 21, 1) Or KSB1 = Mid(SD3(i), 22, 1) Or KSB1 = Mid(SD3(i), 23, 1) Then
                            SD2(i) = SD2(i)
                        Else
                            SD2(i) = SD2(i) + 1
                        End If
                    ElseIf Mid(SD3(i), 2 * Ksub, 1) = "B" Or Mid(SD3(i), 2 * Ksub, 1) = "I" Then
                        If KSB1 = Mid(SD3(i), 24, 1) Or KSB1 = Mid(SD3(i), 25, 1) Or KSB1 = Mid(SD3(i), 26, 1) Then
                            SD2(i) = SD2(i)
                        Else
                            SD2(i) = SD2(i) + 1
                        End If
                    ElseIf Mid(SD3(i), 2 * Ksub, 1) = "C" Or Mid(SD3(i), 2 * Ksub, 1) = "J" Then
                        If KSB1 = Mid(SD3(i), 27, 1) Or KSB1 = Mid(SD3(i), 28, 1) Or KSB1 = Mid(SD3(i), 29, 1) Then
                            SD2(i) = SD2(i)
                        Else
                            SD2(i) = SD2(i) + 1
                        End If
                    ElseIf Mid(SD3(i), 2 * Ksub, 1) = "D" Then
                        If KSB1 = Mid(SD3(i), 21, 1) Or KSB1 = Mid(SD3(i), 22, 1) Or KSB1 = Mid(SD3(i), 23, 1) Or KSB1 = Mid(SD3(i), 24, 1) Or KSB1 = Mid(SD3(i), 25, 1) Or KSB1 = Mid(SD3(i), 26, 1) Then
                            SD2(i) = SD2(i)
                        Else
                            SD2(i) = SD2(i) + 1
                        End If
                    Else
                        ' A stored digit must equal the choice: choice 3 against a stored 2 adds
                        ' 1, against a stored 3 nothing.
                        If KSB1 = Mid(SD3(i), 2 * Ksub, 1) Then
                            SD2(i) = SD2(i)
                        Else
                            SD2(i) = SD2(i) + 1
                        End If
                    End If
                Next Ksub
            Next i

            ' Mode 0 is an exact search: any mismatch becomes 5, above every threshold.
            If Fasi = 0 Then
                For i = 1 To Dmax
                    If SD2(i) <> 0 Then SD2(i) = 5
                Next i
            End If
            ' Mode 2 rescores each record that failed: it starts at 1 and also accepts the second
            ' value in character 2k - 1 and the letter cases found in either character, so such a
            ' record ends at 1 and passes only if nothing mismatches under these looser rules.
            If Fasi = 2 Then
                For i = 1 To Dmax
                    If SD2(i) <> 0 Then
                        SD2(i) = 1
                        For Ksub = 1 To 10
                            KSB1 = Mid(TR, Ksub, 1)
                            If KSB1 = "0" Or Mid(SD3(i), 2 * Ksub, 1) = "0" Or Mid(SD3(i), 2 * Ksub - 1, 1) = "0" Or Mid(SD3(i), 2 * Ksub, 1) = "X" Or Mid(SD3(i), 2 * Ksub - 1, 1) = "X" Then 'Fasi = 10 又はデータがゼロか不定なら与点なし
                                SD2(i) = SD2(i)
                            ElseIf KSB1 = Mid(SD3(i), 2 * Ksub, 1) Or KSB1 = Mid(SD3(i), 2 * Ksub - 1, 1) Then
                                SD2(i) = SD2(i)
                            ElseIf Mid(SD3(i), 2 * Ksub, 1) = "A" Or Mid(SD3(i), 2 * Ksub, 1) = "H" Or Mid(SD3(i), 2 * Ksub - 1, 1) = "A" Then
                                If KSB1 = Mid(SD3(i), 21, 1) Or KSB1 = Mid(SD3(i), 22, 1) Or KSB1 = Mid(SD3(i), 23, 1) Then
                                    SD2(i) = SD2(i)
                                Else
                                    SD2(i) = SD2(i) + 1
                                End If
                            ElseIf Mid(SD3(i), 2 * Ksub, 1) = "B" Or Mid(SD3(i), 2 * Ksub, 1) = "I" Or Mid(SD3(i), 2 * Ksub - 1, 1) = "B" Then
                                If KSB1 = Mid(SD3(i), 24, 1) Or KSB1 = Mid(SD3(i), 25, 1) Or KSB1 = Mid(SD3(i), 26, 1) Then
                                    SD2(i) = SD2(i)
                                Else
                                    SD2(i) = SD2(i) + 1
                                End If
                            ElseIf Mid(SD3(i), 2 * Ksub, 1) = "C" Or Mid(SD3(i), 2 * Ksub, 1) = "J" Or Mid(SD3(i), 2 * Ksub - 1, 1) = "C" Then
                                If KSB1 = Mid(SD3(i), 27, 1) Or KSB1 = Mid(SD3(i), 28, 1) Or KSB1 = Mid(SD3(i), 29, 1) Then
                                    SD2(i) = SD2(i)
                                Else
                                    SD2(i) = SD2(i) + 1
                                End If
                            ElseIf Mid(SD3(i), 2 * Ksub, 1) = "D" Or Mid(SD3(i), 2 * Ksub - 1, 1) = "D" Then
                                If KSB1 = Mid(SD3(i), 21, 1) Or KSB1 = Mid(SD3(i), 22, 1) Or KSB1 = Mid(SD3(i), 23, 1) Or KSB1 = Mid(SD3(i), 24, 1) Or KSB1 = Mid(SD3(i), 25, 1) Or KSB1 = Mid(SD3(i), 26, 1) Then
                                    SD2(i) = SD2(i)
                                Else
                                    SD2(i) = SD2(i) + 1
                                End If
                            Else
                                If KSB1 = Mid(SD3(i), 2 * Ksub, 1) Then
                                    SD2(i) = SD2(i)
                                Else
                                    SD2(i) = SD2(i) + 1
                                End If
                            End If
                        Next Ksub
                    End If
                Next i
            End If
            ' A name typed in Text1 narrows the result: KSname lowers by 9 the scores of records
            ' whose name or synonym contains it, then every score rises by 9, so those records
            ' return to 0 or 1 and all others reach 9 or more and fail.
            If Form41.DefInstance.Text1.Text <> "" Then
                Tname = Form41.DefInstance.Text1.Text
                KSname()
                For i = 1 To Dmax
                    SD2(i) = SD2(i) + 9
                Next i
            End If
        End If

        ' The threshold (Fasi + 1) \ 2 + 1 is 1 for mode 0 and 2 for modes 1 and 2, so mode 0
        ' keeps score 0 and modes 1 and 2 keep scores 0 and 1. This pass only counts; the next
        ' builds the rows in record order.
        KnumH = 0
		knum = 1

		For i = 1 To Dmax
			If SD2(i) < (Fasi + 1) \ 2 + 1 Then
				KnumH = KnumH + 1
			End If
		Next i
		i = 0
		Do While i < Dmax
            i = i + 1
            If SD2(i) < (Fasi + 1) \ 2 + 1 Then
                ' Five-character number as in the other lists: knum 4 gives "4    ".
                KSB2 = Str(knum) & "      "
                KSB2 = Mid(KSB2, 2, 5)
                ListSD3(knum) = SD3(i)
                ' A record kept with score 1 gets "*" in column 1 and an exact one a blank; each
                ' row is 30 characters of marker, number and name plus 20 of family, 50 in all.
                If SD2(i) > 0 And Fasi < 10 Then
                    k1 = "*" & KSB2 & SD1(i) & "                           "
                    k1 = Mid(k1, 1, 30)
                    KSB1 = "(" & SD4(i) & ")                      "
                    KSB1 = Mid(KSB1, 1, 20)
                    ListSD1(knum) = "* " & SD1(i) & " (" & SD4(i) & ")"
                    ListSD2(knum) = k1 & KSB1
                ElseIf SD2(i) = 0 And Fasi < 10 Then
                    k1 = " " & KSB2 & SD1(i) & "                           "
                    k1 = Mid(k1, 1, 30)
                    KSB1 = "(" & SD4(i) & ")                      "
                    KSB1 = Mid(KSB1, 1, 20)
                    ListSD1(knum) = "  " & SD1(i) & " (" & SD4(i) & ")"
                    ListSD2(knum) = k1 & KSB1
                End If
                ' Che11 is set when main3 has loaded seoption.txt. ComboBox2 picks a block of 12
                ' columns (any index outside 1-2 becomes 0), ComboBox1 a column 1 to 12 inside it
                ' (index 12, or no selection, gives 0), and ComboBox3 a column from 45 on holding
                ' an adjustment digit.
                If Che11 = True Then
                    I1 = Form41.DefInstance.ComboBox2.SelectedIndex
                    If I1 < 1 Or I1 > 2 Then
                        I1 = 0
                    End If
                    I2 = Form41.DefInstance.ComboBox1.SelectedIndex
                    If I2 = 12 Then
                        I2 = -1
                    End If
                    I2 = 1 + I2
                    I3 = Form41.DefInstance.ComboBox3.SelectedIndex
                    If I3 < 0 Then
                        I3 = 0
                    End If
                    I3 = 45 + I3
                    ZKAKU = Val(Mid(SDop3(i), I3, 1))
                    ' The adjustment digit: 1 to 4 subtract as much, 5 subtracts 9, 6 adds 1, and
                    ' 0 or anything else adds nothing.
                    Select Case ZKAKU
                        Case 0
                            Ksub1 = 0
                        Case 1
                            Ksub1 = -1
                        Case 2
                            Ksub1 = -2
                        Case 3
                            Ksub1 = -3
                        Case 4
                            Ksub1 = -4
                        Case 5
                            Ksub1 = -9
                        Case 6
                            Ksub1 = 1
                        Case Else
                            Ksub1 = 0
                    End Select
                End If
                ' With I2 = 0, which is also the case when no options are loaded, the record's
                ' SDop4 level is used without adjustment. Otherwise the column is 12 * I1 + I2, so
                ' I1 = 1 and ComboBox1 index 3 read column 16, and the digit plus the adjustment
                ' is floored at 0.
                If I2 = 0 Then
                    ZKAKU = SDop4(i)
                Else
                    I2 = 12 * I1 + I2
                    ZKAKU = Val(Mid(SDop3(i), I2, 1))
                    ZKAKU = Ksub1 + ZKAKU
                    If ZKAKU < 0 Then ZKAKU = 0
                End If
                ' Level 0 to 7 maps to a steeply rising weight (0, 1, 2, 6, 18, 38, 63, 88); any
                ' other level weighs 0. A digit 5 with adjustment -1 gives level 4 and weight 18.
                Select Case ZKAKU
                    Case 0
                        komusub = 0
                    Case 1
                        komusub = 1
                    Case 2
                        komusub = 2
                    Case 3
                        komusub = 6
                    Case 4
                        komusub = 18
                    Case 5
                        komusub = 38
                    Case 6
                        komusub = 63
                    Case 7
                        komusub = 88
                    Case Else
                        komusub = 0
                End Select
                SDop6(i) = komusub
                ' Weights are stored by list position knum, only in modes 0 to 2, so each matches
                ' the row it is later appended to.
                If kominum < 3 Then
                    SDop5(knum) = SDop6(i)
                    Form41.DefInstance.Label1.Text = "        生物名　　　　　          　　（科名）    　　可能性　"
                End If
                knum = knum + 1
            End If
		Loop

		' Weights become percentages of their sum: 18, 6 and 0 give 75, 25 and 0. The added 0.001
		' keeps a zero sum from dividing by zero and yields 0 for every row; assigning to the
		' Short rounds the result.
		If kominum <> 10 Then
			If Che11 = True Then
				KSB3 = 0
				For knum = 1 To KnumH
					KSB3 = SDop5(knum) + KSB3
				Next knum

				For knum = 1 To KnumH
                    SDop5(knum) = 100 * SDop5(knum) / (KSB3 + 0.001)
                    ' Rows are cut to 43, 44 or 45 characters for a three-, two- or one-digit
                    ' value, so every percentage ends in column 46 and the numbers line up.
                    If SDop5(knum) > 99 And SDop5(knum) < 1000 Then
                        ListSD2(knum) = Mid(ListSD2(knum), 1, 43)
                    ElseIf SDop5(knum) < 100 And SDop5(knum) > 9 Then
                        ListSD2(knum) = Mid(ListSD2(knum), 1, 44)
                    ElseIf SDop5(knum) < 10 Then
                        ListSD2(knum) = Mid(ListSD2(knum), 1, 45)
                    End If
                    ListSD2(knum) = ListSD2(knum) & SDop5(knum)
                Next knum
            End If
        End If
	End Sub


	'CALL BY MENUE 41  KENSAKU1

	Public Sub KENSAKU1(ByVal Fasi As Short)
		Dim k As Short
		Dim SB(21) As Object
		' GF1 records the mode of the list shown in Form41.
		GF1 = Fasi
		Form41.DefInstance.List1.Items.Clear()
		If KnumH = 0 Then
			Form41.DefInstance.Label4.Text = "    該当するものはありません"
		Else
			Form41.DefInstance.Label4.Text = "  以上  " & KnumH & " 種 です"
			For k = 1 To KnumH
                Form41.DefInstance.List1.Items.Add(ListSD2(k))
            Next k
        End If

		' Each feature's chosen value text is shown; a feature with no choice shows value 9 of its
		' row, so TR "30…" shows Komoku(1, 3) and Komoku(2, 9).
		For k = 1 To 20
			SB(k) = Val(Mid(TR, k, 1))
			If SB(k) = 0 Then
				SB(k) = 9
			End If
		Next k
        Form41.DefInstance.Label31.Text = Komoku(1, SB(1))
        Form41.DefInstance.Label32.Text = Komoku(2, SB(2))
        Form41.DefInstance.Label33.Text = Komoku(3, SB(3))
        Form41.DefInstance.Label34.Text = Komoku(4, SB(4))
        Form41.DefInstance.Label35.Text = Komoku(5, SB(5))
        Form41.DefInstance.Label36.Text = Komoku(6, SB(6))
        Form41.DefInstance.Label37.Text = Komoku(7, SB(7))
        Form41.DefInstance.Label38.Text = Komoku(8, SB(8))
        Form41.DefInstance.Label39.Text = Komoku(9, SB(9))
        Form41.DefInstance.Label40.Text = Komoku(10, SB(10))
    End Sub

	'CALL BY MENUE 53
	Public Sub KENSAKU1A(ByVal Fasi As Short)
		Dim k2 As String
		Dim SB(Dmax + 1) As Object
        Dim i As Short, KSB As Short, k1 As String, k0 As Short, k As String
		For i = 1 To Dmax
			SB(i) = ""
		Next i
		GF1 = Fasi
		Form53.DefInstance.List1.Items.Clear()
		If KnumH = 0 Then
			Form53.DefInstance.Label2.Text = " 該当するものがありません"
		Else
			Form53.DefInstance.Label2.Text = "  以上  " & KnumH & " 種 です"
			' Drops the marker and number columns, keeping the text from the name in column 7 on,
			' so the rows can be sorted by name and renumbered.
			For i = 1 To KnumH
				SB(i) = Mid(ListSD2(i), 7, 60)
            Next i

            ' Mode 0 sorts the rows by name with a selection sort; other modes keep the search
            ' order.
            If Fasi = 0 Then
                For i = 1 To KnumH
                    k = SB(i)
                    k0 = i
                    For KSB = i + 1 To KnumH
                        If SB(KSB) < k Then
                            k = SB(KSB)
                            k0 = KSB
                        End If
                    Next KSB
                    k2 = SB(i)
                    SB(i) = SB(k0)
                    SB(k0) = k2
                Next i
            End If

            ' Renumbers in the new order into the usual layout: blank, five-character number, then
            ' name and family.
            For i = 1 To KnumH

                k1 = Str(i) & "     "
                k1 = Mid(k1, 2, 5)
                ListSD2(i) = " " & k1 + SB(i)
			Next i
            For i = 1 To KnumH
                Form53.DefInstance.List1.Items.Add(ListSD2(i))
            Next i
        End If
    End Sub

	'CALL BY MENU 21 or 22
	Public Sub KENSAKU2(ByVal Fasi As Short)
		Dim Ksub As Short
		Dim SB(Dmax + 2) As Object
		Dim SBmax As Short
		Dim SBnum As Single

		' Collects each distinct family once in the order first met: families X, Y, X give X, Y.
		SBmax = 0
		For Ksub = 1 To Dmax
			For SBnum = 1 To SBmax + 1
				If SD4(Ksub) = SB(SBnum) Then
					GoTo nextksearch22
				End If
			Next SBnum
			SB(SBmax + 1) = SD4(Ksub)
			SBmax = SBmax + 1
nextksearch22: 
		Next Ksub

		' Clearing List2 removes the members of any family listed before.
		GF1 = Fasi
		Form51.DefInstance.List1.Items.Clear()
		Form51.DefInstance.List2.Items.Clear()
		If SBmax = 0 Then
			Form51.DefInstance.Label4.Text = "　該当がありません"
		Else
			Form51.DefInstance.Label4.Text = "　以上 " & SBmax & " 種 です"
			For Ksub = 1 To SBmax
				Form51.DefInstance.List1.Items.Add(SB(Ksub))
			Next Ksub
		End If
	End Sub

	Public Sub KensakuG1(ByVal Fasi As Short)
        ' Any error, such as a picture that fails to load, resets the cursor and resumes at the
        ' next line, so one bad file leaves that slot's default picture.
        On Error GoTo ErrorHandler
        Dim i As Short
        Dim GB11 As String

        For i = 1 To Dmax
            ListGSD1(i) = ""
            ListGSD2(i) = ""
            ListGSD3(i) = ""
        Next i
        GSB2 = 1 '画像中の写真番号
        ' The snapshot lets the picture view keep its entries when the ListSD arrays are rebuilt.
        For i = 1 To Dmax
            ListGSD1(i) = ListSD1(i)
            ListGSD2(i) = ListSD2(i)
            ListGSD3(i) = ListSD3(i)
        Next i

        KGnumH = KnumH

        Form45.DefInstance.Label1.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFF08)
        Form45.DefInstance.Label2.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFF08)
        Form45.DefInstance.Label3.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFF08)

        ' Only the first three results are shown, each with a picture below.
        Form45.DefInstance.Label1.Text = ListGSD1(1)
        Form45.DefInstance.Label2.Text = ListGSD1(2)
        Form45.DefInstance.Label3.Text = ListGSD1(3)

        ' Percentages from KENSAKU appear only with options loaded and GF2 below 3; KAMEI51 sets
        ' GF2 to 3, which hides them and the button.
        If Che11 = True And GF2 < 3 Then
            Form45.DefInstance.Label4.Visible = True
            Form45.DefInstance.Label5.Visible = True
            Form45.DefInstance.Label6.Visible = True
            Form45.DefInstance.Label4.Text = SDop5(1)
            Form45.DefInstance.Label5.Text = SDop5(2)
            Form45.DefInstance.Label6.Text = SDop5(3)
        ElseIf Che11 = True And GF2 = 3 Then
            Form45.DefInstance.Label4.Visible = False
            Form45.DefInstance.Label5.Visible = False
            Form45.DefInstance.Label6.Visible = False
            Form45.DefInstance.Button1.Visible = False
        End If

        ' Each slot first takes Form40's picture, which stays when no file is found for that name.
        Form45.DefInstance.Image1.Image = Form40.DefInstance.Image1.Image
        Form45.DefInstance.Image2.Image = Form40.DefInstance.Image1.Image
        Form45.DefInstance.Image3.Image = Form40.DefInstance.Image1.Image

        ' The name is columns 7-30 of the row with trailing spaces removed. GIF, BMP, JPG and JPEG
        ' are tried relative to the current folder and then under SPRP, and the first that exists
        ' is loaded.
        GB11 = RTrim(Mid(ListGSD2(1), 7, 24))
        If ExistFile(GB11 & ".GIF") = True Then
            Form45.DefInstance.Image1.Image = System.Drawing.Bitmap.FromFile(GB11 & ".GIF")
        ElseIf ExistFile(GB11 & ".BMP") = True Then
            Form45.DefInstance.Image1.Image = System.Drawing.Bitmap.FromFile(GB11 & ".BMP")
        ElseIf ExistFile(GB11 & ".JPG") = True Then
            Form45.DefInstance.Image1.Image = System.Drawing.Bitmap.FromFile(GB11 & ".JPG")
        ElseIf ExistFile(GB11 & ".JPEG") = True Then
            Form45.DefInstance.Image1.Image = System.Drawing.Bitmap.FromFile(GB11 & ".JPEG")
        ElseIf ExistFile(SPRP & GB11 & ".GIF") = True Then
            Form45.DefInstance.Image1.Image = System.Drawing.Bitmap.FromFile(SPRP & GB11 & ".GIF")
        ElseIf ExistFile(SPRP & GB11 & ".BMP") = True Then
            Form45.DefInstance.Image1.Image = System.Drawing.Bitmap.FromFile(SPRP & GB11 & ".BMP")
        ElseIf ExistFile(SPRP & GB11 & ".JPG") = True Then
            Form45.DefInstance.Image1.Image = System.Drawing.Bitmap.FromFile(SPRP & GB11 & ".JPG")
        ElseIf ExistFile(SPRP & GB11 & ".JPEG") = True Then
            Form45.DefInstance.Image1.Image = System.Drawing.Bitmap.FromFile(SPRP & GB11 & ".JPEG")
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End If

        GB11 = RTrim(Mid(ListGSD2(2), 7, 24))
        If ExistFile(GB11 & ".GIF") = True Then
            Form45.DefInstance.Image2.Image = System.Drawing.Bitmap.FromFile(GB11 & ".GIF")
        ElseIf ExistFile(GB11 & ".BMP") = True Then
            Form45.DefInstance.Image2.Image = System.Drawing.Bitmap.FromFile(GB11 & ".BMP")
        ElseIf ExistFile(GB11 & ".JPG") = True Then
            Form45.DefInstance.Image2.Image = System.Drawing.Bitmap.FromFile(GB11 & ".JPG")
        ElseIf ExistFile(GB11 & ".JPEG") = True Then
            Form45.DefInstance.Image2.Image = System.Drawing.Bitmap.FromFile(GB11 & ".JPEG")
        ElseIf ExistFile(SPRP & GB11 & ".GIF") = True Then
            Form45.DefInstance.Image2.Image = System.Drawing.Bitmap.FromFile(SPRP & GB11 & ".GIF")
        ElseIf ExistFile(SPRP & GB11 & ".BMP") = True Then
            Form45.DefInstance.Image2.Image = System.Drawing.Bitmap.FromFile(SPRP & GB11 & ".BMP")
        ElseIf ExistFile(SPRP & GB11 & ".JPG") = True Then
            Form45.DefInstance.Image2.Image = System.Drawing.Bitmap.FromFile(SPRP & GB11 & ".JPG")
        ElseIf ExistFile(SPRP & GB11 & ".JPEG") = True Then
            Form45.DefInstance.Image2.Image = System.Drawing.Bitmap.FromFile(SPRP & GB11 & ".JPEG")
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End If

        GB11 = RTrim(Mid(ListGSD2(3), 7, 24))
		If ExistFile(GB11 & ".GIF") = True Then 
			Form45.DefInstance.Image3.Image = System.Drawing.Bitmap.FromFile(GB11 & ".GIF")
		ElseIf ExistFile(GB11 & ".BMP") = True Then 
			Form45.DefInstance.Image3.Image = System.Drawing.Bitmap.FromFile(GB11 & ".BMP")
		ElseIf ExistFile(GB11 & ".JPG") = True Then 
			Form45.DefInstance.Image3.Image = System.Drawing.Bitmap.FromFile(GB11 & ".JPG")
		ElseIf ExistFile(GB11 & ".JPEG") = True Then 
			Form45.DefInstance.Image3.Image = System.Drawing.Bitmap.FromFile(GB11 & ".JPEG")
		ElseIf ExistFile(SPRP & GB11 & ".GIF") = True Then 
			Form45.DefInstance.Image3.Image = System.Drawing.Bitmap.FromFile(SPRP & GB11 & ".GIF")
		ElseIf ExistFile(SPRP & GB11 & ".BMP") = True Then 
			Form45.DefInstance.Image3.Image = System.Drawing.Bitmap.FromFile(SPRP & GB11 & ".BMP")
		ElseIf ExistFile(SPRP & GB11 & ".JPG") = True Then 
			Form45.DefInstance.Image3.Image = System.Drawing.Bitmap.FromFile(SPRP & GB11 & ".JPG")
		ElseIf ExistFile(SPRP & GB11 & ".JPEG") = True Then 
			Form45.DefInstance.Image3.Image = System.Drawing.Bitmap.FromFile(SPRP & GB11 & ".JPEG")
		End If
        System.Windows.Forms.Cursor.Current = Cursors.Default
        Exit Sub
ErrorHandler: 
        Select Case Err.Number
            Case Else
        End Select
        System.Windows.Forms.Cursor.Current = Cursors.Default
        Resume Next
    End Sub

	'KAMEI CALL BY MENUE 42 45 46
	Public Function KGCheck(ByVal Fasi As Short) As Object
		' Returns 1 after telling the user there are no hits, so the caller can stop, and 0
		' otherwise; the message title follows the mode, 1 and 2 each having their own.
		KGCheck = 0
		If KnumH = 0 Then
			Dim Ftitle As String
			Select Case Fasi
				Case 1
					Ftitle = "ファジィー図示検索"
				Case 2
					Ftitle = "ＡＩ図示検索"
				Case Else
					Ftitle = "図示検索"
			End Select
			MessageBox.Show("該当するものはありません", Ftitle, MessageBoxButtons.OK)
			KGCheck = 1
		End If
	End Function

	'KAMEI  CALL BY MENUE 42か43
	Public Sub KoHyo(ByVal men As Short)
		Dim SBMS1 As String
		Dim SBkn1 As Short
		Dim SBsn3 As Short
		Dim i As Short
		Dim HTMnum, HNUM As Short

        Dim SB11(11) As String

		System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
		For i = 1 To 10
			SB11(i) = ""
		Next i
		' Finds the record whose first 24 name characters equal those of Tname; the loop does not
		' stop early, so with several matches the last one wins, and with none the form is left
		' untouched.
		HNUM = 0
		For HTMnum = 1 To Dmax
			If Left(Tname, 24) = Left(SD1(HTMnum), 24) Then
				HNUM = HTMnum
			End If
		Next HTMnum

        If HNUM = 0 Then
            System.Windows.Forms.Cursor.Current = Cursors.Default
            Exit Sub
        End If
        Form46A.DefInstance.Text = SD1(HNUM)
        ' Decodes feature i from SD3 character 2i: "0" shows unknown, "X" and "A" to "D"
        ' indefinite, "Y" none, H/I/J the first listed value (character 21, 24 or 27) marked "*",
        ' and a digit its value text. "H" with character 21 = "4" shows " *" & Komoku(i, 4); other
        ' letters have Val 0 and show the heading.
        For i = 1 To 10
            SBMS1 = Mid(SD3(HNUM), 2 * i, 1)
            SBsn3 = Val(SBMS1)
            Select Case SBMS1
                Case "0"
                    SB11(i) = "  不明 "
                Case "X"
                    SB11(i) = "  不定 "
                Case "A" To "D"
                    SB11(i) = "  不定 "
                Case "Y"
                    SB11(i) = "  なし "
                Case "H"
                    SBMS1 = Mid(SD3(HNUM), 21, 1)
                    SBsn3 = Val(SBMS1)
                    SB11(i) = " *" & Komoku(i, SBsn3)
                Case "I"
                    SBMS1 = Mid(SD3(HNUM), 24, 1)
                    SBsn3 = Val(SBMS1)
                    SB11(i) = " *" & Komoku(i, SBsn3)
                Case "J"
                    SBMS1 = Mid(SD3(HNUM), 27, 1)
                    SBsn3 = Val(SBMS1)
                    SB11(i) = " *" & Komoku(i, SBsn3)
                Case Else
                    SB11(i) = "  " & Komoku(i, SBsn3)
            End Select
        Next i
        ' Character 30 selects a row-11 label; 0 or a non-digit leaves Label11 as it was.
        SBkn1 = Val(Mid(SD3(HNUM), 30, 1))
        If SBkn1 <> 0 Then
            Form46A.DefInstance.Label11.Text = Komoku(11, SBkn1)
        End If
        Form46A.DefInstance.Label21.Text = SB11(1)
        Form46A.DefInstance.Label22.Text = SB11(2)
        Form46A.DefInstance.Label23.Text = SB11(3)
        Form46A.DefInstance.Label24.Text = SB11(4)
        Form46A.DefInstance.Label25.Text = SB11(5)
        Form46A.DefInstance.Label26.Text = SB11(6)
        Form46A.DefInstance.Label27.Text = SB11(7)
        Form46A.DefInstance.Label28.Text = SB11(8)
        Form46A.DefInstance.Label29.Text = SB11(9)
        Form46A.DefInstance.Label30.Text = SB11(10)
        Form46A.DefInstance.Label1.Text = Komoku(1, 0)
        Form46A.DefInstance.Label2.Text = Komoku(2, 0)
        Form46A.DefInstance.Label3.Text = Komoku(3, 0)
        Form46A.DefInstance.Label4.Text = Komoku(4, 0)
        Form46A.DefInstance.Label5.Text = Komoku(5, 0)
        Form46A.DefInstance.Label6.Text = Komoku(6, 0)
        Form46A.DefInstance.Label7.Text = Komoku(7, 0)
        Form46A.DefInstance.Label8.Text = Komoku(8, 0)
        Form46A.DefInstance.Label9.Text = Komoku(9, 0)
        Form46A.DefInstance.Label10.Text = Komoku(10, 0)

		Form46A.DefInstance.Show()
		Form46A.DefInstance.Focus()
		System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub
    'KAME CALL BY MENUE
    Public Sub MAIN()
        Dim Iname As Short
        Dim SB0 As Short
        Dim kamei1 As Short
        Dim kamei2 As Short
        ' Every shared setting is given its start value before any data is read, so each later
        ' routine finds known values.
        TR = "00000000000000000000"
        GB1 = 0
        GB2 = 0
        PA1 = 1
        PB1 = 0.7F
        PAL2 = 30
        PBL2 = 30
        PAT3 = 30
        PBT3 = 150
        PTiL = 30
        PTiT = 20
        PZoom = 0
        MouX = 0
        MouY = 0
        PLTok = 100
        PTTok = 30
        PXTok = 1
        PXIM = 1
        Che01 = True
        Che02 = True
        Che03 = True
        Che04 = False
        Che11 = False
        QCheck = True
        RCheck = True
        OverUpCheck = False
        KomokuMax = 10 '基本
        Dim kome As Short
        For kome = 1 To 20
            Chk(kome) = False
        Next kome

        Dim kamei As Short

        Try
            ' Without a command line SEDAT.TXT is read from the current folder. Otherwise the
            ' whole command line is the data file, and SPRP becomes the text up to its last "\"
            ' or, with none, up to the ":": "D:\plants\se.txt" gives "D:\plants\" and "A:se.txt"
            ' gives "A:". With neither, SPRP is empty.
            If Command() = "" Then
                SprDat1 = "SEDAT.TXT"
            Else
                SprDat1 = Command()
                kamei1 = InStr(SprDat1, "\")
                kamei2 = InStr(SprDat1, ":")
                If kamei1 > 0 Then
                    Iname = InStr(SprDat1, "\")
                    ' InStr is repeated from just past each hit until it finds none, leaving SB0
                    ' on the last separator.
                    While Iname <> 0
                        SB0 = Iname
                        Iname = InStr(SB0 + 1, SprDat1, "\")
                    End While
                ElseIf kamei2 > 0 Then
                    SB0 = kamei2
                End If
                SPRP = Left(SprDat1, SB0)

            End If

            kamei = 1

            ' Each record is name, code and family; a file of more than 2001 records runs past the
            ' arrays and ends in the Catch.
            FileOpen(1, SprDat1, OpenMode.Input)
            While Not EOF(1)
                Input(1, SD1(kamei))
                Input(1, SD3(kamei))
                Input(1, SD4(kamei))
                kamei = kamei + 1
            End While
            Dmax = kamei - 1

            FileClose(1)

        Catch ex As Exception
            FileClose()

            ' Error 53 asks the user to choose the data file through the options; on any error the
            ' scores and menu checks are cleared.
            Select Case Err.Number
                Case 53  '53=ファイルがない
                    MessageBox.Show("データファイルがみつかりません" & vbCr & "ｵﾌﾟｼｮﾝでﾃﾞｰﾀﾌｧｲﾙ（sedat.txt）を選択して下さい", "エラーメッセージ", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Case Else
                    MessageBox.Show("エラー番号" & Str(Err.Number) & "のエラーです", "エラーメッセージ", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End Select

            For kome = 1 To Dmax
                SD2(kome) = 0
            Next kome
            For kome = 1 To 20
                Chk(kome) = False
            Next kome
        End Try
    End Sub
	Public Sub main3()
		Dim kamei As Short
		Dim Iname As Short
		Dim SB0, kamei1, kamei2 As Short
		'*************************************************
        Try
            ' Same folder rule as MAIN, so seoption.txt is read from the folder of the data file
            ' named on the command line, or from SPRP as it stands when there is none.
            If Command() = "" Then
                SprDat1 = "seoption.txt"
            Else
                SprDat1 = Command()
                kamei1 = InStr(SprDat1, "\")
                kamei2 = InStr(SprDat1, ":")
                If kamei1 > 0 Then
                    Iname = InStr(SprDat1, "\")
                    While Iname <> 0
                        SB0 = Iname
                        Iname = InStr(SB0 + 1, SprDat1, "\")
                    End While
                ElseIf kamei2 > 0 Then
                    SB0 = kamei2
                End If
                SPRP = Left(SprDat1, SB0)
            End If

            Dim filenum As Integer
            filenum = FreeFile()
            FileOpen(filenum, SPRP & "seoption.txt", OpenMode.Input)
            kamei = 1
            While (Not EOF(filenum))
                Input(filenum, SDop1(kamei))
                Input(filenum, SDop3(kamei))
                Input(filenum, SDop4(kamei))
                kamei = kamei + 1
            End While
            ' Dmax now holds the option record count, and every later per-record loop uses it.
            Dmax = kamei - 1
            FileClose(filenum)
            ' Loading options switches on Che11 and shows the controls that use the weights; when
            ' the file is missing these stay as they were and a notice says no options were read.
            Che11 = True
            Form41.DefInstance.Button1.Visible = True
            Form45.DefInstance.Button1.Visible = True
            Form45.DefInstance.Label4.Visible = True
            Form45.DefInstance.Label5.Visible = True
            Form45.DefInstance.Label6.Visible = True
        Catch ex As Exception
            FileClose()

            Select Case Err.Number
                Case 53  '53=ファイルがない
                    System.Windows.Forms.MessageBox.Show("オプションデータは読み込んでいません", "メッセージ", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Case Else
                    MessageBox.Show("エラー番号" & Str(Err.Number) & "のエラーです", "エラーメッセージ", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End Select
        End Try

    End Sub

    'KAMEI CALL BY MENUE 11
    Public Sub main4()
        Dim kome As Short
        ' KomokuMax becomes the number of features before the first empty heading, so an empty
        ' Komoku(7, 0) gives 6; when all ten have headings it keeps its earlier value, which MAIN
        ' sets to 10.
        For kome = 1 To 10
            If Komoku(kome, 0) = "" Then
                KomokuMax = kome - 1
                Exit Sub
            End If
        Next kome
    End Sub
    'SE21
    Public Sub Pfont()
        ' The dialog's font and color are applied to the caption in both Form42PB and Form42P, and
        ' Picture3 is sized to the label scaled by PXIM.
        Form42PB.DefInstance.FontDialog1.ShowDialog()
        Form42P.DefInstance.Label1.Text = Form42PB.DefInstance.Text11.Text
        Form42PB.DefInstance.Text11.Font = Form42PB.DefInstance.FontDialog1.Font
        Form42PB.DefInstance.Text11.ForeColor = Form42PB.DefInstance.FontDialog1.Color
        Form42P.DefInstance.Label1.Font = Form42PB.DefInstance.FontDialog1.Font
        Form42P.DefInstance.Label1.ForeColor = Form42PB.DefInstance.FontDialog1.Color
        Form42PB.DefInstance.Picture3.Width = Form42P.DefInstance.Label1.Width * PXIM
        Form42PB.DefInstance.Picture3.Height = Form42P.DefInstance.Label1.Height * PXIM
        Form42PB.DefInstance.Picture3.Font = Form42PB.DefInstance.FontDialog1.Font
        Form42PB.DefInstance.Picture3.ForeColor = Form42PB.DefInstance.FontDialog1.Color
        Form42PB.DefInstance.Picture3.Text = Form42P.DefInstance.Label1.Text
    End Sub

    'SE21 TokumeiA
    Public Sub PfontTL()
        ' CDbl turns the two text boxes into Picture3's position; text that is not a number
        ' raises.
        Form42PB.DefInstance.Picture3.Left = CDbl(Form42PB.DefInstance.Text14.Text)
        Form42PB.DefInstance.Picture3.Top = CDbl(Form42PB.DefInstance.Text15.Text)
    End Sub

    'SE2106 TokumeiB
    Public Sub Pimage()
        Dim IXS1 As Single
        Dim IYS1 As Single
        Dim IXP1 As Single
        Dim IYP1 As Single
        Dim IXP2 As Single
        Dim IYP2 As Single
        ' Val reads the scales and positions from the text boxes and turns text that is not a
        ' number into 0.
        IXS1 = Val(Form42PB.DefInstance.Text1.Text)
        IYS1 = Val(Form42PB.DefInstance.Text6.Text)
        IXP1 = Val(Form42PB.DefInstance.Text2.Text)
        IYP1 = Val(Form42PB.DefInstance.Text7.Text)
        IXP2 = Val(Form42PB.DefInstance.Text3.Text)
        IYP2 = Val(Form42PB.DefInstance.Text8.Text)

        Form42PB.DefInstance.Image1.Left = IXP1
        Form42PB.DefInstance.Image1.Top = IXP2
        ' Width and height use the same factor, so the aspect ratio holds: a 200×150 picture with
        ' scale 0.5 and PXIM 1 becomes 100×75.
        Form42PB.DefInstance.Image1.Width = Form42.DefInstance.Image1.Width * IXS1 * PXIM
        Form42PB.DefInstance.Image1.Height = Form42.DefInstance.Image1.Height * IXS1 * PXIM
		Form42PB.DefInstance.Image1.Image = Form42.DefInstance.Image1.Image
		' The second image is placed only when Form43 shows the close-up of the same species, its
		' title starting with the name.
		If Left(Form43.DefInstance.Text, Len(Tname) + 1) = Tname & " " Then
			Form42PB.DefInstance.Image2.Left = IYP1
			Form42PB.DefInstance.Image2.Top = IYP2
			Form42PB.DefInstance.Image2.Width = Form43.DefInstance.Image1.Width * IYS1 * PXIM
			Form42PB.DefInstance.Image2.Height = Form43.DefInstance.Image1.Height * IYS1 * PXIM
			Form42PB.DefInstance.Image2.Image = Form43.DefInstance.Image1.Image
		End If
	End Sub

	'SE21 PfontTokumei
	Public Sub PTimage()
		Dim TXS1 As Single
		' Picture4 keeps its 34 by 65 proportion; scale 2 gives 68 by 130.
		TXS1 = Val(Form42PB.DefInstance.Text16.Text)
		Form42PB.DefInstance.Picture4.Width = 34 * TXS1
		Form42PB.DefInstance.Picture4.Height = 65 * TXS1

	End Sub


	'KAMEI CALL BY MENU 42　画面表示
	Public Sub PTname()
		Dim SB7X(11) As String
		Dim SBMS1 As String
		Dim SBkn1 As Short
		Dim SBsn3 As Short
		Dim i As Short
		Dim HTMnum, HNUM As Short

        ' Error 53 shows a missing-picture message; after any error execution resumes at the next
        ' line.
        On Error GoTo errc
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
		For i = 1 To 10
			SB7X(i) = ""
		Next i

        ' Nothing is shown without a current name or a record matching its first 24 characters; as
        ' in KoHyo, the last matching record wins.
        If Tname = "" Then
            System.Windows.Forms.Cursor.Current = Cursors.Default
            Exit Sub
        End If
        HNUM = 0
        For HTMnum = 1 To Dmax
            If Left(Tname, 24) = Left(SD1(HTMnum), 24) Then
                HNUM = HTMnum
            End If
        Next HTMnum
        If HNUM = 0 Then
            System.Windows.Forms.Cursor.Current = Cursors.Default
            Exit Sub
        End If
        Form42.DefInstance.Text = SD1(HNUM) & " (" & SD4(HNUM) & ")科"
		' Same decoding of SD3 as in KoHyo, written into Form42's value labels.
		For i = 1 To 10
			SBMS1 = Mid(SD3(HNUM), 2 * i, 1)
			SBsn3 = Val(SBMS1)
			Select Case SBMS1
				Case "0"
					SB7X(i) = "  不明 "
				Case "X"
					SB7X(i) = "  不定 "
				Case "A" To "D"
					SB7X(i) = "  不定 "
				Case "Y"
					SB7X(i) = "  なし "
				Case "H"
					SBMS1 = Mid(SD3(HNUM), 21, 1)
					SBsn3 = Val(SBMS1)
					SB7X(i) = " *" & Komoku(i, SBsn3)
				Case "I"
					SBMS1 = Mid(SD3(HNUM), 24, 1)
					SBsn3 = Val(SBMS1)
					SB7X(i) = " *" & Komoku(i, SBsn3)
				Case "J"
					SBMS1 = Mid(SD3(HNUM), 27, 1)
					SBsn3 = Val(SBMS1)
					SB7X(i) = " *" & Komoku(i, SBsn3)
				Case Else
					SB7X(i) = "  " & Komoku(i, SBsn3)
			End Select
        Next i
        Form42.DefInstance.Label21.Text = SB7X(1)
        Form42.DefInstance.Label22.Text = SB7X(2)
        Form42.DefInstance.Label23.Text = SB7X(3)
        Form42.DefInstance.Label24.Text = SB7X(4)
        Form42.DefInstance.Label25.Text = SB7X(5)
        Form42.DefInstance.Label26.Text = SB7X(6)
        Form42.DefInstance.Label27.Text = SB7X(7)
        Form42.DefInstance.Label28.Text = SB7X(8)
        Form42.DefInstance.Label29.Text = SB7X(9)
        Form42.DefInstance.Label30.Text = SB7X(10)
        Form42.DefInstance.Label1.Text = Komoku(1, 0)
        Form42.DefInstance.Label2.Text = Komoku(2, 0)
        Form42.DefInstance.Label3.Text = Komoku(3, 0)
        Form42.DefInstance.Label4.Text = Komoku(4, 0)
        Form42.DefInstance.Label5.Text = Komoku(5, 0)
        Form42.DefInstance.Label6.Text = Komoku(6, 0)
        Form42.DefInstance.Label7.Text = Komoku(7, 0)
        Form42.DefInstance.Label8.Text = Komoku(8, 0)
        Form42.DefInstance.Label9.Text = Komoku(9, 0)
        Form42.DefInstance.Label10.Text = Komoku(10, 0)


        SBkn1 = Val(Mid(SD3(HNUM), 30, 1))

        If SBkn1 <> 0 Then
            Form42.DefInstance.Label12.Text = Komoku(11, SBkn1)
        End If
        ' Starts from Form40's picture, then searches the name's own picture as GIF, BMP, JPG and
        ' JPEG, first by bare name and then under SPRP; with none found a message is shown and
        ' Form42 is not opened.
        Form42.DefInstance.Image1.Image = Form40.DefInstance.Image1.Image

        If ExistFile(Tname & ".GIF") = True Then
            Form42.DefInstance.Image1.Image = System.Drawing.Bitmap.FromFile(Tname & ".GIF")
        ElseIf ExistFile(Tname & ".BMP") = True Then
            Form42.DefInstance.Image1.Image = System.Drawing.Bitmap.FromFile(Tname & ".BMP")
        ElseIf ExistFile(Tname & ".JPG") = True Then
            Form42.DefInstance.Image1.Image = System.Drawing.Bitmap.FromFile(Tname & ".JPG")
        ElseIf ExistFile(Tname & ".JPEG") = True Then
            Form42.DefInstance.Image1.Image = System.Drawing.Bitmap.FromFile(Tname & ".JPEG")
        ElseIf ExistFile(SPRP & Tname & ".GIF") = True Then
            Form42.DefInstance.Image1.Image = System.Drawing.Bitmap.FromFile(SPRP & Tname & ".GIF")
        ElseIf ExistFile(SPRP & Tname & ".BMP") = True Then
            Form42.DefInstance.Image1.Image = System.Drawing.Bitmap.FromFile(SPRP & Tname & ".BMP")
        ElseIf ExistFile(SPRP & Tname & ".JPG") = True Then
            Form42.DefInstance.Image1.Image = System.Drawing.Bitmap.FromFile(SPRP & Tname & ".JPG")
        ElseIf ExistFile(SPRP & Tname & ".JPEG") = True Then
            Form42.DefInstance.Image1.Image = System.Drawing.Bitmap.FromFile(SPRP & Tname & ".JPEG")
        Else
            System.Windows.Forms.Cursor.Current = Cursors.Default
            MessageBox.Show("画像ファイルがみつかりません", "画像表示", MessageBoxButtons.OK)
            System.Windows.Forms.Cursor.Current = Cursors.Default
            Exit Sub
        End If
        Form42.DefInstance.Show()
        Form42.DefInstance.Focus()
        System.Windows.Forms.Cursor.Current = Cursors.Default
        Exit Sub
errc:
        Select Case Err.Number
            Case 53 '  53=ファイルがない
                MessageBox.Show("画像ファイルがみつかりません", "エラー表示", MessageBoxButtons.OK)
        End Select
        System.Windows.Forms.Cursor.Current = Cursors.Default
        Resume Next
    End Sub


    '*************************************************

    Public Sub SHOKI()
        Dim kamei As Short

        ' Clears every choice: no menu checks, no name, and every feature back to "0".
        For kamei = 1 To 20
            Chk(kamei) = False
        Next kamei
        Tname = ""
        TR = "00000000000000000000"
    End Sub
    'Sedat　と　Snami．datをチェックして
    'ListSD1(i)　ListSD2(i)　ListSD3(i)にセットする・
    Public Sub Sname()

        Dim i As Short
        Dim NZ As Short
        Dim GZ As Short
        Dim k1 As String
        Dim k2 As String
        Dim k3 As String
        Dim ksubd, knumdl, tna1, tna2, k As Short
        Dim k5 As Integer
        Dim SnameFile As String
        Dim SB1(2001), sb2(2001)
        ' Synonym pairs come from SNAMEDAT.TXT under SPRP or else SNAME.DAT in the current folder;
        ' each pair is a synonym and the record name it stands for. Without either file GZ is 0
        ' and only names are matched.
        SnameFile = SPRP & "SNAMEDAT.TXT"
        If ExistFile(SnameFile) = 0 Then
            SnameFile = "SNAME.DAT"
            If ExistFile(SnameFile) = 0 Then
                GZ = 0
                GoTo ntifnt53

            End If
        End If
        k = 1
        k5 = FreeFile()
        FileOpen(k5, SnameFile, OpenMode.Input)
        While Not EOF(k5)
            Input(k5, SB1(k))
            Input(k5, sb2(k))
            k = k + 1
        End While

        FileClose(k5)
        GZ = k - 1

ntifnt53:

        ' Rows are numbered in the order found: exact names, then exact synonyms, then, with
        ' Check1 on, partial matches. A record may appear more than once; LIST54 counts it once.
        knumdl = 1
        i = 0
        Do While i < Dmax
            i = i + 1
            If Tname = SD1(i) Then
                k1 = Str(knumdl) & "      "
                k1 = Mid(k1, 2, 5)
                k2 = " " & k1 & SD1(i) & "                              "
                k2 = Mid(k2, 1, 30)
                k3 = "(" & SD4(i) & ")                              "
                k3 = Mid(k3, 1, 20)
                ListSD2(knumdl) = k2 & k3
                knumdl = knumdl + 1
            End If
        Loop

        NZ = 0
        Do While NZ < GZ
            NZ = NZ + 1
            ' A synonym hit adds the row of the record it names, with the synonym appended after
            ' the family column.
            If Tname = SB1(NZ) Then
                i = 0
                Do While i < Dmax
                    i = i + 1
                    If sb2(NZ) = SD1(i) Then
                        k1 = Str(knumdl) & "      "
                        k1 = Mid(k1, 2, 5)
                        k2 = " " & k1 & SD1(i) & "                              "
                        k2 = Mid(k2, 1, 30)
                        k3 = "(" & SD4(i) & ")                              "
                        k3 = Mid(k3, 1, 20)
                        ListSD2(knumdl) = k2 & k3 + SB1(NZ)
                        knumdl = knumdl + 1
                    End If
                Loop
            End If
        Loop

        ' Partial search finds names and synonyms longer than Tname that contain it: "ab" in
        ' "xaby" is tried at positions 1 to 3 and found at 2. Names of equal length were covered
        ' by the exact passes.
        If Form54.DefInstance.Check1.CheckState = CheckState.Checked Then
            i = 0
            ksubd = Len(Tname)
            Do While i < Dmax
                i = i + 1
                tna2 = Len(SD1(i))
                If ksubd < tna2 Then
                    For tna1 = 1 To tna2 - ksubd + 1
                        If Tname = Mid(SD1(i), tna1, ksubd) Then
                            k1 = Str(knumdl) & "      "
                            k1 = Mid(k1, 2, 5)
                            k2 = "･" & k1 & SD1(i) & "                              "
                            k2 = Mid(k2, 1, 30)
                            k3 = "(" & SD4(i) & ")                              "
                            k3 = Mid(k3, 1, 20)
                            ListSD2(knumdl) = k2 & k3
                            knumdl = knumdl + 1
                            ' One row per record even when the text occurs twice in its name.
                            Exit For
                        End If
                    Next tna1
                End If
            Loop

            NZ = 0
            Do While NZ < GZ
                NZ = NZ + 1
                tna2 = Len(SB1(NZ))
                If ksubd < tna2 Then
                    For tna1 = 1 To tna2 - ksubd + 1
                        If Tname = Mid(SB1(NZ), tna1, ksubd) Then
                            i = 0
                            Do While i < Dmax
                                i = i + 1
                                If sb2(NZ) = SD1(i) Then
                                    k1 = Str(knumdl) & "      "
                                    k1 = Mid(k1, 2, 5)
                                    ' Partial synonym hits are marked "*", partial name hits "･".
                                    k2 = "*" & k1 & SD1(i) & "                              "
                                    k2 = Mid(k2, 1, 30)
                                    k3 = "(" & SD4(i) & ")                              "
                                    k3 = Mid(k3, 1, 20)
                                    ListSD2(knumdl) = k2 & k3 + SB1(NZ)
                                    knumdl = knumdl + 1
                                End If
                            Loop
                        End If
                    Next tna1
                End If
            Loop
        End If
        ' KnumH becomes the number of rows written.
        KnumH = knumdl - 1
    End Sub
    Public Sub LIST54()

        Dim knumdl, ksubd, NZ As Short
        Dim Ksub As Short
        Dim SBtext As String
        ' SB1 holds the trimmed name from columns 7-30 of each row.
        Dim SB1(KnumH + 1)

        For Ksub = 1 To KnumH + 1
            SB1(Ksub) = ""
        Next Ksub
        ksubd = 0
        Form54A.DefInstance.List1.Items.Clear()
        If KnumH = 0 Then '見つからないとき
            Form54A.DefInstance.Label4.Text = "    該当するものはありません"
            Exit Sub
        End If

        For Ksub = 1 To KnumH

            Form54A.DefInstance.List1.Items.Add(ListSD2(Ksub))

        Next Ksub
        SBtext = Form54A.DefInstance.List1.Text

        For Ksub = 1 To KnumH
            SB1(Ksub) = RTrim(Mid(ListSD2(Ksub), 7, 24))
        Next Ksub

        ' Counts duplicates: for each row every other row with the same name is blanked and
        ' counted, so names A, B, A give one duplicate and KnumH 2. The list itself still shows
        ' every row.
        Ksub = 0
        For NZ = 1 To KnumH
            For knumdl = 1 To KnumH

                If SB1(NZ) = SB1(knumdl) And NZ <> knumdl And SB1(knumdl) <> "" And SB1(NZ) <> "" Then
                    SB1(knumdl) = ""
                    ksubd = ksubd + 1
                End If
            Next knumdl
        Next NZ
        KnumH = KnumH - ksubd
        Form54A.DefInstance.Label4.Text = "  以上  " & KnumH & " 種 です"

    End Sub
    Public Sub PiLoad(ByRef PiName As String)
    End Sub
    Public Sub KSname()
        Dim k As Short
        Dim SnameFile As String
        Dim tna1, tna2, NZ1, NZ, knumdl, ksubd, ksub As Short
        Dim SB1(2001), sb2(2001)
        ' Synonym pairs are read from SNAME.DAT under SPRP or in the current folder; without
        ' either NZ1 is 0.
        SnameFile = SPRP & "SNAME.DAT"
        If ExistFile(SnameFile) = 0 Then
            SnameFile = "SNAME.DAT"
            If ExistFile(SnameFile) = 0 Then
                NZ1 = 0
                GoTo ntifnt62
            End If
        End If
        k = 1
        FileOpen(1, SnameFile, OpenMode.Input)
        While Not EOF(1)
            Input(1, SB1(k))
            Input(1, sb2(k))
            k = k + 1
        End While
        FileClose(1)
        NZ1 = k - 1

ntifnt62:

        knumdl = 1
        NZ = 0
        ' Marks records whose name contains Tname, trying every start position; a name of equal
        ' length is tested once.
        ksubd = Len(Tname)

        Do While NZ < Dmax
            NZ = NZ + 1
            tna2 = Len(SD1(NZ))
            If ksubd < tna2 + 1 Then
                For tna1 = 1 To tna2 - ksubd + 1
                    If Tname = Mid(SD1(NZ), tna1, ksubd) Then
                        ' Only scores 0 and 1 are lowered by 9, to -9 or -8, so a record hit by
                        ' both its name and a synonym is lowered once; KENSAKU then adds 9 to
                        ' every score.
                        If SD2(NZ) < 2 And SD2(NZ) > -1 Then
                            SD2(NZ) = SD2(NZ) - 9
                        End If
                        ' Every hit counts, a record reached twice included, and the total becomes
                        ' KnumH, which KENSAKU recounts afterwards.
                        knumdl = knumdl + 1
                        Exit For
                    End If
                Next tna1
            End If
        Loop
        ksub = 0
        Do While ksub < NZ1
            ksub = ksub + 1
            tna2 = Len(SB1(ksub))
            If ksubd < tna2 + 1 Then
                For tna1 = 1 To tna2 - ksubd + 1
                    If Tname = Mid(SB1(ksub), tna1, ksubd) Then
                        NZ = 0
                        Do While NZ < Dmax
                            NZ = NZ + 1
                            ' A synonym containing Tname marks the record it names.
                            If sb2(ksub) = SD1(NZ) Then
                                If SD2(NZ) < 2 And SD2(NZ) > -1 Then
                                    SD2(NZ) = SD2(NZ) - 9
                                End If
                                knumdl = knumdl + 1
                            End If
                        Loop
                    End If
                Next tna1
            End If
        Loop
        KnumH = knumdl - 1

    End Sub
    Public Sub Qpic(ByVal Tname As String)
        Dim iw, ih As Integer
        Dim VW As Integer
        Dim Qname As String
        Dim Zoom As Integer

        ' Looks for the picture named "Q" plus the given name, trying JPG, JPEG, GIF and BMP in
        ' the current folder and then under SPRP; with none found it tells the user and returns
        ' with QCheck still True.
        VW = Form43.DefInstance.Width

        QCheck = True
        Qname = "Q" & Tname
        If ExistFile(Qname & ".JPG") = True Then
            Form43.DefInstance.Image1.Image = System.Drawing.Bitmap.FromFile(Qname & ".JPG")
        ElseIf ExistFile(Qname & ".JPEG") = True Then
            Form43.DefInstance.Image1.Image = System.Drawing.Bitmap.FromFile(Qname & ".JPEG")
        ElseIf ExistFile(Qname & ".GIF") = True Then
            Form43.DefInstance.Image1.Image = System.Drawing.Bitmap.FromFile(Qname & ".GIF")
        ElseIf ExistFile(Qname & ".BMP") = True Then
            Form43.DefInstance.Image1.Image = System.Drawing.Bitmap.FromFile(Qname & ".BMP")
        ElseIf ExistFile(SPRP & Qname & ".JPG") = True Then
            Form43.DefInstance.Image1.Image = System.Drawing.Bitmap.FromFile(SPRP & Qname & ".JPG")
        ElseIf ExistFile(SPRP & Qname & ".JPEG") = True Then
            Form43.DefInstance.Image1.Image = System.Drawing.Bitmap.FromFile(SPRP & Qname & ".JPEG")
        ElseIf ExistFile(SPRP & Qname & ".GIF") = True Then
            Form43.DefInstance.Image1.Image = System.Drawing.Bitmap.FromFile(SPRP & Qname & ".GIF")
        ElseIf ExistFile(SPRP & Qname & ".BMP") = True Then
            Form43.DefInstance.Image1.Image = System.Drawing.Bitmap.FromFile(SPRP & Qname & ".BMP")
        Else
            System.Windows.Forms.Cursor.Current = Cursors.Default
            System.Windows.Forms.MessageBox.Show("Q画像ファイルがありません", "ＵＰ画像", MessageBoxButtons.OK)
            Exit Sub
        End If
        Form43.DefInstance.Show()
        If Form43.DefInstance.Visible = True Then
            iw = Form43.DefInstance.Image1.Image.Width
            ih = Form43.DefInstance.Image1.Image.Height
            Form43.DefInstance.Image1.SizeMode = PictureBoxSizeMode.Zoom
            ' The image box fills the window width less 16 and keeps the aspect ratio. Example:
            ' width 816 and a 1600×1200 image give a box of 800×600. The window is resized only in
            ' the normal state.
            Form43.DefInstance.Image1.Width = VW - 16
            Form43.DefInstance.Image1.Height = (VW - 16) * ih / iw
            Form43.DefInstance.Show()
            If Form43.DefInstance.WindowState = FormWindowState.Normal Then
                Form43.DefInstance.Width = Form43.DefInstance.Image1.Width + 16
                Form43.DefInstance.Height = Form43.DefInstance.Image1.Height + 39
            End If
        Else
            Form43.DefInstance.Show()
            Form43.DefInstance.Width = Form43.DefInstance.Image1.Image.Width + 16
            Form43.DefInstance.Height = Form43.DefInstance.Image1.Image.Height + 39
            Form43.DefInstance.Image1.SizeMode = PictureBoxSizeMode.Zoom
        End If
        System.Windows.Forms.Cursor.Current = Cursors.Default
        ' Zoom percent and title are built as in F72DB, with the name in front of the size.
        Zoom = 100 * Form43.DefInstance.Image1.Width / Form43.DefInstance.Image1.Image.Width
        Form43.DefInstance.Text = Tname & Str(Form43.DefInstance.Image1.Image.Width) & "×" & Str(Form43.DefInstance.Image1.Image.Height) & " 　　" & Zoom & "%"
        ' QCheck is True only while the picture is being loaded and placed.
        QCheck = False
        Form43.DefInstance.Focus()
    End Sub
End Module
