''' <summary>
''' ﾃﾞｰﾀﾌｧｲﾙ選択 (F73DB) and 画像データ閲覧 (F72DB, Form43b).
''' </summary>
Public Class OptionTests
	<Fact>
	Public Sub ChoosingADataFileLoadsItsRecordsFeaturesAndFolder()
		LoadData()
		TR = "2" & New String("0"c, 19)
		LoadData(Data2Dir)
		Assert.Equal(2S, Dmax)
		Assert.Equal("シオカラトンボ", SD1(2))
		Assert.Equal(Data2Dir & "/", SPRP)
		Assert.Equal(3S, KomokuMax)
		Assert.Equal(New String("0"c, 20), TR)
		Dim m = MDIForm1.DefInstance
		Assert.Equal("トンボ検索システム", m.Text)
		Assert.Equal("翅の模様(&C)", m.MENU13.Text)
		Assert.False(m.MENU14.Visible)
		LoadData()
		Assert.Equal(6S, Dmax)
		Assert.True(m.MENU15.Visible)
		Assert.Equal("出現時期(&E)", m.MENU15.Text)
	End Sub

	<Fact>
	Public Sub BrowsingAPictureSizesTheViewerToIt()
		LoadData()
		Form72.DefInstance.OpenFileDialog1.FileName = IO.Path.Combine(DataDir, "S1.GIF")
		F72DB()
		Dim v = Form43b.DefInstance
		Assert.True(v.Visible)
		Assert.Equal(600, v.Image1.Image.Width)
		Assert.Equal(New Drawing.Size(600 + 16, 300 + 39), v.Size)
		Assert.StartsWith("S1.GIF  600× 300", v.Text)
		' One wheel notch widens the window by a tenth around the cursor, so the window moves up and
		' left; the title keeps the file name.
		v.Location = New Drawing.Point(200, 150)
		ClickOn(v.Image1, "OnMouseWheel", New MouseEventArgs(MouseButtons.None, 0, 10, 10, 120))
		Assert.Equal(CInt(616 * 1.1F), v.Width)
		Assert.InRange(v.Left, 170, 199)
		Assert.InRange(v.Top, 120, 149)
		Assert.Matches("^S1\.GIF  600× 300 　　1[01][0-9]%$", v.Text)
	End Sub
End Class
