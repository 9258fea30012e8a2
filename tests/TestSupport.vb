<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The program keeps its state in module SE10 and in default form instances, so the tests run one
''' at a time and each loads the sample data the way ﾃﾞｰﾀﾌｧｲﾙ選択 does.
''' </summary>
Module TestSupport
	Public ReadOnly DataDir As String = FindData("data")
	Public ReadOnly Data2Dir As String = FindData("tests/data2")

	Private Function FindData(ByVal sub1 As String) As String
		Dim d As String = AppDomain.CurrentDomain.BaseDirectory
		Do Until IO.File.Exists(IO.Path.Combine(d, sub1, "SEDAT.TXT"))
			d = IO.Path.GetDirectoryName(d.TrimEnd("/"c))
		Loop
		Return IO.Path.Combine(d, sub1)
	End Function

	''' <summary>
	''' F73DB on the folder's SEDAT.TXT. Under the test runner Command() holds the runner's
	''' arguments, so main3 reads seoption.txt from the current folder: the test changes to it.
	''' </summary>
	Public Sub LoadData(Optional ByVal dir As String = Nothing)
		If dir Is Nothing Then dir = DataDir
		ChDir(dir)
		Form73.DefInstance.OpenFileDialog1.FileName = IO.Path.Combine(dir, "SEDAT.TXT")
		F73DB()
	End Sub

	''' <summary>
	''' Runs act, answers the message box it shows with result and returns the box's caption
	''' (Nothing when no box came up).
	''' </summary>
	Public Function Answer(ByVal act As Action, Optional ByVal result As DialogResult = DialogResult.OK) As String
		Dim said As String = Nothing
		Dim t As New Timer With {.Interval = 200}
		AddHandler t.Tick, Sub()
			For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
				If f.Modal Then
					said = f.Text
					f.DialogResult = result
				End If
			Next
		End Sub
		t.Start()
		Try
			act()
		Finally
			t.Stop()
			t.Dispose()
		End Try
		Return said
	End Function

	''' <summary>
	''' Raises a control's Click (or DoubleClick, or MouseWheel with its args) as the mouse does.
	''' </summary>
	Public Sub ClickOn(ByVal c As Control, Optional ByVal ev As String = "OnClick", Optional ByVal args As EventArgs = Nothing)
		GetType(Control).GetMethod(ev, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, New Object() {If(args, EventArgs.Empty)})
	End Sub

	Public Function Rows(ByVal l As ListBox) As String()
		Return l.Items.Cast(Of Object).Select(Function(x) RTrim(Mid(CStr(x), 7, 24))).ToArray()
	End Function
End Module
