''' <summary>
''' The species screen (PTname, Form42), the close-up (Qpic, Form43) and the sheet layout (Form42PB).
''' </summary>
Public Class SpeciesTests
	<Fact>
	Public Sub PTnameShowsValuesSetsAndNone()
		LoadData()
		Tname = "アカタテハ"
		PTname()
		Dim f = Form42.DefInstance
		Assert.True(f.Visible)
		Assert.Equal("アカタテハ (タテハチョウ)科", f.Text)
		Assert.Equal("翅の色", f.Label1.Text)
		Assert.Equal("  茶", f.Label21.Text)
		' I refers to the set at position 24, whose first value is 2 (夏).
		Assert.Equal(" *夏", f.Label25.Text)
		Assert.Equal("備考：普通種", f.Label12.Text)
		Assert.Equal(300, f.Image1.Image.Width)
		Tname = "モンシロチョウ"
		PTname()
		Assert.Equal("  なし ", f.Label24.Text)
		Assert.Equal("  不定 ", f.Label25.Text)
	End Sub

	<Fact>
	Public Sub AClickOnTheSpeciesPictureShowsTheCloseUpAtItsAspect()
		LoadData()
		Tname = "アゲハ"
		PTname()
		ClickOn(Form42.DefInstance.Image1)
		Dim q = Form43.DefInstance
		Assert.True(q.Visible)
		Assert.Equal(400, q.Image1.Image.Width)
		Assert.InRange(q.Image1.Height * 400 - q.Image1.Width * 300, -400, 400)
		Assert.StartsWith("アゲハ 400× 300", q.Text)
		' A wheel notch zooms around the cursor.
		q.Location = New Drawing.Point(200, 150)
		ClickOn(q.Image1, "OnMouseWheel", New MouseEventArgs(MouseButtons.None, 0, 10, 10, 120))
		Assert.InRange(q.Left, 170, 199)
		Assert.InRange(q.Top, 120, 149)
		Assert.Equal("ＵＰ画像", Answer(Sub() Qpic("ギフチョウ")))
	End Sub

	<Fact>
	Public Sub TheSheetStartsFromMainDefaultsAndPlacesFromItsBoxes()
		LoadData()
		' MAIN sets the layout defaults; under the test runner it cannot read SEDAT.TXT and says so.
		Assert.Equal("エラーメッセージ", Answer(Sub() MAIN()))
		LoadData()
		Tname = "アゲハ"
		PTname()
		Qpic("アゲハ")
		Form42.DefInstance.Command1.PerformClick()
		Dim p = Form42PB.DefInstance
		Assert.Equal(New String() {"1", "30", "30", "0.7", "30", "150", "アゲハ", "30", "20", "1"}, New String() {p.Text1.Text, p.Text2.Text, p.Text3.Text, p.Text6.Text, p.Text7.Text, p.Text8.Text, p.Text11.Text, p.Text14.Text, p.Text15.Text, p.Text16.Text})
		p.Text1.Text = "0.5"
		p.Text2.Text = "40"
		p.Text3.Text = "50"
		p.Text14.Text = "60"
		p.Text16.Text = "2"
		p.Command2.PerformClick()
		Assert.Equal(New Drawing.Rectangle(40, 50, Form42.DefInstance.Image1.Width \ 2, Form42.DefInstance.Image1.Height \ 2), p.Image1.Bounds)
		Assert.Same(Form42.DefInstance.Image1.Image, p.Image1.Image)
		Assert.Equal(New Drawing.Point(30, 150), p.Image2.Location)
		Assert.Equal(CInt(Form43.DefInstance.Image1.Width * 0.7F), p.Image2.Width)
		Assert.Equal(New Drawing.Point(60, 20), p.Picture3.Location)
		Assert.Equal(New Drawing.Size(68, 130), p.Picture4.Size)
	End Sub
End Class
