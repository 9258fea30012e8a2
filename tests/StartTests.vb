''' <summary>
''' Checks that main2 and main4, with SPRP set to the sample data folder, fill Komoku, GSB11 and
''' KomokuMax, and that main2 shows an error box and leaves them empty for a folder under the temp
''' path.
''' </summary>
Public Class StartTests
	<Fact>
	Public Sub Main2AndMain4ReadTheFeaturesFromKomoku()
		SPRP = DataDir & "/"
		main2()
		main4()
		Assert.Equal("翅の色", Komoku(1, 0))
		Assert.Equal("出現時期", Komoku(5, 0))
		Assert.Equal("", Komoku(6, 0))
		Assert.Equal("チョウ検索システム", Komoku(12, 0))
		Assert.Equal("備考：幼虫はミカン科を食べる", Komoku(11, 2))
		' The highest n from 1 to 8 counts; n = 9 (nothing chosen) does not.
		Assert.Equal(New Integer() {5, 4, 3, 3, 4, 0}, GSB11.Skip(1).Take(6).ToArray())
		Assert.Equal(5S, KomokuMax)
	End Sub

	<Fact>
	Public Sub Main2ReportsAMissingKomokuAndLeavesNoFeatures()
		SPRP = IO.Path.GetTempPath() & "nokomoku/"
		' Answer closes the modal box that main2 shows and returns its caption, so the test does
		' not hang waiting for a click.
		Assert.Equal("エラーメッセージ", Answer(Sub() main2()))
		Assert.Equal("", Komoku(1, 0))
		Assert.Equal(0, GSB11(1))
	End Sub
End Class
