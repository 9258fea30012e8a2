''' <summary>
''' 図示検索, AI図示検索 and ﾌｧｼﾞｨｰ図示検索 through Form45, and the feature table (KoHyo, Form46A).
''' </summary>
Public Class GraphicTests
	''' <summary>
	''' Reads the three name labels of Form45's current page; an empty string stands for a slot past
	''' the last result.
	''' </summary>
	Private Shared Function Names() As String()
		Dim f = Form45.DefInstance
		Return New String() {f.Label1.Text, f.Label2.Text, f.Label3.Text}
	End Function

	<Fact>
	Public Sub EachModeShowsItsFirstPage()
		LoadData()
		Dim m = MDIForm1.DefInstance
		' TR holds one digit per feature across 20 positions, with 0 for not chosen; here only the
		' first feature is set, to 3.
		TR = "3" & New String("0"c, 19)
		m.MENU45_Click(m.MENU45, EventArgs.Empty)
		Assert.Equal(New String() {"  クロアゲハ (アゲハチョウ)", "", ""}, Names())
		Assert.StartsWith("図示検索    （残りはありません）    ( 1/ 1ﾍﾟｰｼﾞ)", Form45.DefInstance.Text)
		Assert.Equal("100", Form45.DefInstance.Label4.Text)
		' A width of 300 shows that a real picture file was found, while the empty slots keep
		' Form40's blank image.
		Assert.Equal(300, Form45.DefInstance.Image1.Image.Width)
		Assert.Same(Form40.DefInstance.Image1.Image, Form45.DefInstance.Image2.Image)
		m.MENU46_Click(m.MENU46, EventArgs.Empty)
		Assert.Equal(New String() {"* アゲハ (アゲハチョウ)", "  クロアゲハ (アゲハチョウ)", "* アカタテハ (タテハチョウ)"}, Names())
		Assert.StartsWith("ＡＩ図示検索", Form45.DefInstance.Text)
		TR = "33" & New String("0"c, 18)
		m.MENU47_Click(m.MENU47, EventArgs.Empty)
		Assert.Equal(New String() {"* アゲハ (アゲハチョウ)", "  クロアゲハ (アゲハチョウ)", ""}, Names())
		Assert.StartsWith("ファジィー図示検索", Form45.DefInstance.Text)
		Assert.True(Form45.DefInstance.Button1.Visible)
		' Button1 runs the fuzzy search again with Form41's levels: the defaults 5 and 3.
		Form41.DefInstance.ComboBox1.SelectedIndex = 12
		Form45.DefInstance.Button1.PerformClick()
		Assert.Equal(New String() {"86", "14"}, New String() {Form45.DefInstance.Label4.Text, Form45.DefInstance.Label5.Text})
		Assert.StartsWith("ファジィー図示検索", Form45.DefInstance.Text)
		' Form41 is a shared default instance, so its combo setting is cleared here for the tests
		' that follow.
		Form41.DefInstance.ComboBox1.SelectedIndex = -1
	End Sub

	<Fact>
	Public Sub PagingMovesThreeAtATimeAndHidesTheButtonsAtTheEnds()
		LoadData()
		Dim f = Form45.DefInstance
		MDIForm1.DefInstance.MENU45_Click(Nothing, EventArgs.Empty)
		Assert.True(f.Command1.Visible)
		Assert.False(f.Command2.Visible)
		' Six matches make two pages, (6 - 1) \ 3 + 1 = 2; on page 2 GTitle hides Command1 because
		' 2 <= 5 \ 3 = 1 is false.
		f.Command1.PerformClick()
		Assert.Equal(New String() {"  クロアゲハ (アゲハチョウ)", "  ツマグロヒョウモン (タテハチョウ)", "  アカタテハ (タテハチョウ)"}, Names())
		Assert.StartsWith("図示検索    （残りはありません）    ( 2/ 2ﾍﾟｰｼﾞ)", f.Text)
		Assert.False(f.Command1.Visible)
		Assert.True(f.Command2.Visible)
		Assert.Equal(300, f.Image3.Image.Width)
		f.Command2.PerformClick()
		Assert.Equal("  モンシロチョウ (シロチョウ)", f.Label1.Text)
		' Back on page 1 the remainder is KGnumH - GSB2 * 3 = 6 - 3 = 3.
		Assert.StartsWith("図示検索    （残り 3種)    ( 1/ 2ﾍﾟｰｼﾞ)", f.Text)
		Assert.True(f.Command1.Visible)
		Assert.False(f.Command2.Visible)
	End Sub

	<Fact>
	Public Sub ANameClickShowsTheFeatureTable()
		LoadData()
		MDIForm1.DefInstance.MENU45_Click(Nothing, EventArgs.Empty)
		' Label3 is slot 3 of page 1, so Image_Click takes row 3 * (1 - 1) + 3 = 3, which is アゲハ
		' here.
		ClickOn(Form45.DefInstance.Label3)
		Dim t = Form46A.DefInstance
		Assert.Equal("アゲハ", t.Text)
		Assert.Equal("翅の色", t.Label1.Text)
		Assert.Equal("  黄", t.Label21.Text)
		Assert.Equal("  大（45mm以上）", t.Label22.Text)
		' H refers to the set at position 21, whose first value is 1 (春).
		Assert.Equal(" *春", t.Label25.Text)
		Assert.Equal("備考：幼虫はミカン科を食べる", t.Label11.Text)
		' A picture click shows the species screen instead.
		ClickOn(Form45.DefInstance.Image1)
		Assert.Equal("モンシロチョウ (シロチョウ)科", Form42.DefInstance.Text)
	End Sub

	<Fact>
	Public Sub NoMatchGivesKGCheckMessageAndNoForm45()
		LoadData()
		' Closing disposes the shared Form45, so the next DefInstance is a new hidden form and
		' Visible reflects only this search.
		Form45.DefInstance.Close()
		TR = "15" & New String("0"c, 18)
		Assert.Equal("図示検索", Answer(Sub() MDIForm1.DefInstance.MENU45_Click(Nothing, EventArgs.Empty)))
		Assert.False(Form45.DefInstance.Visible)
	End Sub
End Class
