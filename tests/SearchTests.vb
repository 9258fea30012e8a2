''' <summary>
''' 選択 and the list searches, through MDIForm1's handlers, Form11 and Form41.
''' </summary>
Public Class SearchTests
	''' <summary>
	''' Reloads the data, pads the chosen digits with zeros to TR's 20 positions, runs the given
	''' menu handler and returns Form41's rows.
	''' </summary>
	Private Shared Function Search(ByVal chosen As String, ByVal go As Action(Of MDIForm1, EventArgs)) As String()
		LoadData()
		' Left caps the string at 20 characters; for "20001" TR becomes those five digits followed
		' by 15 zeros.
		TR = Left(chosen & New String("0"c, 20), 20)
		go(MDIForm1.DefInstance, EventArgs.Empty)
		Return Form41.DefInstance.List1.Items.Cast(Of String).ToArray()
	End Function

	<Fact>
	Public Sub PlainSearchKeepsExactMatchesWithXAndSetCodes()
		' 黄 and 春: キチョウ's season is X, アゲハ's is H with the set 1,2 at positions 21-23.
		Dim r = Search("20001", Sub(m, e) m.MENU41_Click(m.MENU41, e))
		Assert.Equal(New String() {"キチョウ", "アゲハ"}, Rows(Form41.DefInstance.List1))
		Assert.StartsWith(" 1    キチョウ", r(0))
		Assert.Equal("  以上  2 種 です", Form41.DefInstance.Label4.Text)
		Assert.Equal("黄", Form41.DefInstance.Label31.Text)
		' Feature 2 is 0 in TR and is shown as 指定なし.
		Assert.Equal("指定なし", Form41.DefInstance.Label32.Text)
		Assert.Equal("春", Form41.DefInstance.Label35.Text)
		Assert.Equal("翅の色", Form41.DefInstance.Command1.Text)
		' KomokuMax is 5 in this data, so Form41_Load hides button 6 and the ones after it.
		Assert.False(Form41.DefInstance.Command6.Visible)
		Form41.DefInstance.List1.SelectedIndex = 1
		ClickOn(Form41.DefInstance.List1, "OnDoubleClick")
		Assert.Equal("アゲハ (アゲハチョウ)科", Form42.DefInstance.Text)
		' 秋 is outside アゲハ's set.
		Search("20003", Sub(m, e) m.MENU41_Click(m.MENU41, e))
		Assert.Equal(New String() {"キチョウ"}, Rows(Form41.DefInstance.List1))
	End Sub

	<Fact>
	Public Sub AISearchAlsoAcceptsTheSecondValue()
		Dim r = Search("3", Sub(m, e) m.MENU42_Click(m.MENU42, e))
		Assert.Equal(New String() {"アゲハ", "クロアゲハ", "アカタテハ"}, Rows(Form41.DefInstance.List1))
		Assert.Equal(New Char() {"*"c, " "c, "*"c}, r.Select(Function(x) x(0)).ToArray())
		Assert.Equal("ＡＩ検索", Form41.DefInstance.Text)
		' GF1 keeps the mode that Form41's Button1 and feature buttons reuse: 2 for the AI search,
		' 1 for the fuzzy one.
		Assert.Equal(2S, GF1)
	End Sub

	<Fact>
	Public Sub FuzzySearchAllowsOneMismatch()
		Dim r = Search("33", Sub(m, e) m.MENU43_Click(m.MENU43, e))
		Assert.Equal(New String() {"アゲハ", "クロアゲハ"}, Rows(Form41.DefInstance.List1))
		Assert.Equal("*", Left(r(0), 1))
		Assert.Equal(1S, GF1)
	End Sub

	<Fact>
	Public Sub NameFilterKeepsNamesAndSynonymsContainingIt()
		LoadData()
		' Text1 is set before Search because the filter sits on the shared Form41 and survives
		' LoadData.
		Form41.DefInstance.Text1.Text = "アゲハ"
		Search("", Sub(m, e) m.MENU41_Click(m.MENU41, e))
		Assert.Equal(New String() {"アゲハ", "クロアゲハ"}, Rows(Form41.DefInstance.List1))
		' キタキチョウ is a synonym of キチョウ in SNAME.DAT.
		Form41.DefInstance.Text1.Text = "キタ"
		Search("", Sub(m, e) m.MENU41_Click(m.MENU41, e))
		Assert.Equal(New String() {"キチョウ"}, Rows(Form41.DefInstance.List1))
		' Clearing it stops the filter from narrowing the tests that follow.
		Form41.DefInstance.Text1.Text = ""
	End Sub

	<Fact>
	Public Sub Button1WeightsTheMatchesWithTheOptionLevels()
		Search("2", Sub(m, e) m.MENU41_Click(m.MENU41, e))
		Assert.True(Che11)
		Dim f = Form41.DefInstance
		' 4月 of block 0 is level 5 for both; column 46 takes 2 off アゲハ's: weights 38 and 6.
		f.ComboBox1.SelectedIndex = 3
		f.ComboBox2.SelectedIndex = 0
		f.ComboBox3.SelectedIndex = 1
		f.Button1.PerformClick()
		Dim r = f.List1.Items.Cast(Of String).ToArray()
		' Mid from 45 reads the percentage column: 38 / (38 + 6) is about 86% and 6 / 44 about
		' 14%.
		Assert.Equal(New String() {"86", "14"}, r.Select(Function(x) Mid(x, 45)).ToArray())
		Assert.Contains("可能性", f.Label1.Text)
		' The 13th item takes each record's default level: 4 and 5, weights 18 and 38.
		f.ComboBox1.SelectedIndex = 12
		f.Button1.PerformClick()
		r = f.List1.Items.Cast(Of String).ToArray()
		' 18 / 56 is about 32% and 38 / 56 about 68%, so the percentage is rounded rather than cut
		' off.
		Assert.Equal(New String() {"32", "68"}, r.Select(Function(x) Mid(x, 45)).ToArray())
		f.ComboBox1.SelectedIndex = -1
		f.ComboBox3.SelectedIndex = -1
	End Sub

	<Fact>
	Public Sub WeightsOfSeveralHundredRowsAddUpPastAShort()
		' 400 records at level 7 weigh 88 each, 35200 in all: every row is 0%.
		Dim d = IO.Path.Combine(IO.Path.GetTempPath(), "se400")
		IO.Directory.CreateDirectory(d)
		IO.File.Copy(IO.Path.Combine(DataDir, "KOMOKU.TXT"), IO.Path.Combine(d, "KOMOKU.TXT"), True)
		Dim n = Enumerable.Range(1, 400)
		' All 400 records share the same feature code, so every record ties in the match.
		IO.File.WriteAllLines(IO.Path.Combine(d, "SEDAT.TXT"), n.Select(Function(i) """N" & i & """,""11111111110000000000000000000"",""F"""))
		IO.File.WriteAllLines(IO.Path.Combine(d, "seoption.txt"), n.Select(Function(i) """N" & i & """,""0"",7"))
		LoadData(d)
		TR = New String("0"c, 20)
		' The 35200 sum is above 32767, the largest value a Short can hold.
		MDIForm1.DefInstance.MENU43_Click(Nothing, EventArgs.Empty)
		Dim r = Form41.DefInstance.List1.Items.Cast(Of String).ToArray()
		Assert.Equal(400, r.Length)
		' Each weight of 88 out of 35200 is 0.25%, which shows as 0; Mid from 46 reads the last
		' row's digit.
		Assert.Equal("0", Mid(r(399), 46))
	End Sub

	<Fact>
	Public Sub FeatureButtonOfForm41ChoosesAndRunsTheSameSearchAgain()
		Search("2", Sub(m, e) m.MENU41_Click(m.MENU41, e))
		Form41.DefInstance.Command5.PerformClick()
		Assert.True(Form11.DefInstance.Visible)
		' Command5 opens feature 5's dialog, which GSB1 records as 4, one less than the button
		' number.
		Assert.Equal(4S, GSB1)
		Assert.False(Form11.DefInstance.Command5.Visible)
		Form11.DefInstance.Command3.PerformClick()
		Form11.DefInstance.Command9.PerformClick()
		' TR position 5 becomes 3 (秋), so only キチョウ, whose season is X, is left.
		Assert.Equal("20003", Left(TR, 5))
		Assert.True(MDIForm1.DefInstance.MENU15.Checked)
		Dim f = Form41.DefInstance
		Assert.True(f.Visible)
		Assert.Equal(New String() {"キチョウ"}, Rows(f.List1))
		Assert.Equal("秋", f.Label35.Text)
		Assert.Equal("出現時期", f.Command5.Text)
		Assert.False(f.Command6.Visible)
	End Sub

	<Fact>
	Public Sub ChoosingTheLastButtonStoresUnknown()
		LoadData()
		MDIForm1.DefInstance.MENU11.PerformClick()
		' Button 2 of feature 1 writes 2 at TR's first position and ticks MENU11.
		Form11.DefInstance.Command2.PerformClick()
		Form11.DefInstance.Command9.PerformClick()
		Assert.Equal("2", Left(TR, 1))
		Assert.True(MDIForm1.DefInstance.MENU11.Checked)
		' Button 5 of 翅の色 is 不明, stored as 0 with the check mark cleared.
		MDIForm1.DefInstance.MENU11.PerformClick()
		Form11.DefInstance.Command5.PerformClick()
		Form11.DefInstance.Command9.PerformClick()
		Assert.Equal("0", Left(TR, 1))
		Assert.False(MDIForm1.DefInstance.MENU11.Checked)
	End Sub

	<Fact>
	Public Sub ClearingConditionsAfterOKResetsTRAndClosesForm41()
		Search("2", Sub(m, e) m.MENU41_Click(m.MENU41, e))
		MDIForm1.DefInstance.MENU11.Checked = True
		' Cancelling the confirmation leaves TR and the weights as they were.
		Assert.Equal("検索条件解除", Answer(Sub() MDIForm1.DefInstance.MENU4A_Click(Nothing, EventArgs.Empty), DialogResult.Cancel))
		Assert.Equal("2", Left(TR, 1))
		Assert.Equal(32S, SDop5(1))
		' With Answer's default reply, MENU62 resets TR to zeros, unticks MENU11 and closes
		' Form41.
		Answer(Sub() MDIForm1.DefInstance.MENU62_Click(Nothing, EventArgs.Empty))
		Assert.Equal(New String("0"c, 20), TR)
		Assert.False(MDIForm1.DefInstance.MENU11.Checked)
		Assert.False(Form41.DefInstance.Visible)
	End Sub
End Class
