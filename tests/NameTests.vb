''' <summary>
''' 科名検索 (Form51), the species lists (Form53) and 生物名検索 (Form54, Form54A).
''' </summary>
Public Class NameTests
	<Fact>
	Public Sub FamilySearchListsFamiliesThenTheSpeciesOfOne()
		LoadData()
		MDIForm1.DefInstance.MENU51_Click(Nothing, EventArgs.Empty)
		Dim f = Form51.DefInstance
		' The families keep the order the data gives them and are not sorted by name.
		Assert.Equal(New Object() {"シロチョウ", "アゲハチョウ", "タテハチョウ"}, f.List1.Items.Cast(Of Object).ToArray())
		Assert.Equal("　以上 3 種 です", f.Label4.Text)
		' Setting SelectedIndex raises the handler that runs KAMEI51, which fills Label2, List2
		' and Label5.
		f.List1.SelectedIndex = 1
		Assert.Equal("アゲハチョウ科", f.Label2.Text)
		Assert.Equal(New String() {"アゲハ", "クロアゲハ"}, Rows(f.List2))
		Assert.Equal("　以上 2 種 です", f.Label5.Text)
		f.Command1.PerformClick()
		Dim g = Form45.DefInstance
		Assert.Equal("  クロアゲハ (アゲハチョウ)", g.Label2.Text)
		' After KAMEI51 GF2 is 3, so Form45 shows no percentage label.
		Assert.False(g.Label4.Visible)
		Assert.StartsWith("科名検索    （残りはありません）    ( 1/ 1ﾍﾟｰｼﾞ)", g.Text)
		Assert.False(g.Command1.Visible)
	End Sub

	<Fact>
	Public Sub ListSearchSortsByNameWhileTheRegisterKeepsFileOrder()
		LoadData()
		MDIForm1.DefInstance.MENU53_Click(Nothing, EventArgs.Empty)
		Dim f = Form53.DefInstance
		Assert.Equal(New String() {"アカタテハ", "アゲハ", "キチョウ", "クロアゲハ", "ツマグロヒョウモン", "モンシロチョウ"}, Rows(f.List1))
		Assert.StartsWith(" 1    アカタテハ", CStr(f.List1.Items(0)))
		Assert.Equal("  以上  6 種 です", f.Label2.Text)
		f.List1.SelectedIndex = 4
		ClickOn(f.List1, "OnDoubleClick")
		Assert.Equal("ツマグロヒョウモン (タテハチョウ)科", Form42.DefInstance.Text)
		' MENU61 lists in file order, where モンシロチョウ is record 1, unlike MENU53's list sorted by
		' name.
		MDIForm1.DefInstance.MENU61_Click(Nothing, EventArgs.Empty)
		Assert.Equal("モンシロチョウ", Rows(f.List1)(0))
	End Sub

	<Fact>
	Public Sub NameSearchFindsNamesSynonymsAndParts()
		LoadData()
		MDIForm1.DefInstance.MENU54_Click(Nothing, EventArgs.Empty)
		Dim f = Form54.DefInstance
		Dim a = Form54A.DefInstance
		f.Check1.CheckState = CheckState.Unchecked
		f.Text1.Text = "アゲハ"
		f.Command1.PerformClick()
		Assert.Equal(New String() {"アゲハ"}, Rows(a.List1))
		f.Text1.Text = "ナミアゲハ"
		f.Command1.PerformClick()
		Assert.Equal(New String() {"アゲハ"}, Rows(a.List1))
		' A synonym finds its species: the row is named アゲハ and ends with the synonym that
		' matched.
		Assert.EndsWith("ナミアゲハ", CStr(a.List1.Items(0)))
		f.Text1.Text = "アゲハ"
		f.Check1.CheckState = CheckState.Checked
		f.Command1.PerformClick()
		' With Check1 on, names and synonyms containing the text are added, so アゲハ appears twice
		' while the footer still counts 2 species.
		Assert.Equal(New String() {"アゲハ", "クロアゲハ", "アゲハ"}, Rows(a.List1))
		Assert.Equal("  以上  2 種 です", a.Label4.Text)
		f.Text1.Text = "トンボ"
		f.Command1.PerformClick()
		Assert.Equal("    該当するものはありません", a.Label4.Text)
	End Sub
End Class
