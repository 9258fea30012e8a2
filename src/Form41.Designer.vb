<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form41
#Region "Windows フォーム デザイナで必要です。"

	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub

	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer

	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents List1 As System.Windows.Forms.ListBox
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Text1 As System.Windows.Forms.TextBox
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Label31 As System.Windows.Forms.Label
	Public WithEvents Command2 As System.Windows.Forms.Button
	Public WithEvents Label32 As System.Windows.Forms.Label
	Public WithEvents Command3 As System.Windows.Forms.Button
	Public WithEvents Label33 As System.Windows.Forms.Label
	Public WithEvents Command4 As System.Windows.Forms.Button
	Public WithEvents Label34 As System.Windows.Forms.Label
	Public WithEvents Command5 As System.Windows.Forms.Button
	Public WithEvents Label35 As System.Windows.Forms.Label
	Public WithEvents Command6 As System.Windows.Forms.Button
	Public WithEvents Label36 As System.Windows.Forms.Label
	Public WithEvents Command7 As System.Windows.Forms.Button
	Public WithEvents Label37 As System.Windows.Forms.Label
	Public WithEvents Command8 As System.Windows.Forms.Button
	Public WithEvents Label38 As System.Windows.Forms.Label
	Public WithEvents Command9 As System.Windows.Forms.Button
	Public WithEvents Label39 As System.Windows.Forms.Label
	Public WithEvents Command10 As System.Windows.Forms.Button
	Public WithEvents Label40 As System.Windows.Forms.Label
	Public WithEvents ComboBox1 As System.Windows.Forms.ComboBox
	Public WithEvents ComboBox2 As System.Windows.Forms.ComboBox
	Public WithEvents ComboBox3 As System.Windows.Forms.ComboBox
	Public WithEvents Button1 As System.Windows.Forms.Button
#End Region

	'注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.Label1 = New System.Windows.Forms.Label
		Me.List1 = New System.Windows.Forms.ListBox
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Text1 = New System.Windows.Forms.TextBox
		Me.Command1 = New System.Windows.Forms.Button
		Me.Label31 = New System.Windows.Forms.Label
		Me.Command2 = New System.Windows.Forms.Button
		Me.Label32 = New System.Windows.Forms.Label
		Me.Command3 = New System.Windows.Forms.Button
		Me.Label33 = New System.Windows.Forms.Label
		Me.Command4 = New System.Windows.Forms.Button
		Me.Label34 = New System.Windows.Forms.Label
		Me.Command5 = New System.Windows.Forms.Button
		Me.Label35 = New System.Windows.Forms.Label
		Me.Command6 = New System.Windows.Forms.Button
		Me.Label36 = New System.Windows.Forms.Label
		Me.Command7 = New System.Windows.Forms.Button
		Me.Label37 = New System.Windows.Forms.Label
		Me.Command8 = New System.Windows.Forms.Button
		Me.Label38 = New System.Windows.Forms.Label
		Me.Command9 = New System.Windows.Forms.Button
		Me.Label39 = New System.Windows.Forms.Label
		Me.Command10 = New System.Windows.Forms.Button
		Me.Label40 = New System.Windows.Forms.Label
		Me.ComboBox1 = New System.Windows.Forms.ComboBox
		Me.ComboBox2 = New System.Windows.Forms.ComboBox
		Me.ComboBox3 = New System.Windows.Forms.ComboBox
		Me.Button1 = New System.Windows.Forms.Button
		Me.SuspendLayout()
		'
		'Label1
		'
		Me.Label1.Font = New System.Drawing.Font("MS Gothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label1.Text = "        生物名　　　　　          　　（科名）"
		Me.Label1.Location = New System.Drawing.Point(8, 8)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(440, 16)
		Me.Label1.TabIndex = 0
		'
		'List1
		'
		Me.List1.Font = New System.Drawing.Font("MS Gothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.List1.ItemHeight = 14
		Me.List1.Location = New System.Drawing.Point(8, 28)
		Me.List1.Name = "List1"
		Me.List1.Size = New System.Drawing.Size(440, 364)
		Me.List1.TabIndex = 1
		'
		'Label4
		'
		Me.Label4.Location = New System.Drawing.Point(8, 398)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(300, 16)
		Me.Label4.TabIndex = 2
		'
		'Label5
		'
		Me.Label5.Location = New System.Drawing.Point(8, 418)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(300, 16)
		Me.Label5.TabIndex = 3
		'
		'Text1
		'
		Me.Text1.Location = New System.Drawing.Point(8, 440)
		Me.Text1.Name = "Text1"
		Me.Text1.Size = New System.Drawing.Size(220, 19)
		Me.Text1.TabIndex = 4
		'
		'Command1
		'
		Me.Command1.Text = "M1"
		Me.Command1.Location = New System.Drawing.Point(460, 28)
		Me.Command1.Name = "Command1"
		Me.Command1.Size = New System.Drawing.Size(130, 28)
		Me.Command1.TabIndex = 5
		'
		'Label31
		'
		Me.Label31.Location = New System.Drawing.Point(596, 34)
		Me.Label31.Name = "Label31"
		Me.Label31.Size = New System.Drawing.Size(156, 16)
		Me.Label31.TabIndex = 6
		'
		'Command2
		'
		Me.Command2.Text = "M2"
		Me.Command2.Location = New System.Drawing.Point(460, 64)
		Me.Command2.Name = "Command2"
		Me.Command2.Size = New System.Drawing.Size(130, 28)
		Me.Command2.TabIndex = 7
		'
		'Label32
		'
		Me.Label32.Location = New System.Drawing.Point(596, 70)
		Me.Label32.Name = "Label32"
		Me.Label32.Size = New System.Drawing.Size(156, 16)
		Me.Label32.TabIndex = 8
		'
		'Command3
		'
		Me.Command3.Text = "M3"
		Me.Command3.Location = New System.Drawing.Point(460, 100)
		Me.Command3.Name = "Command3"
		Me.Command3.Size = New System.Drawing.Size(130, 28)
		Me.Command3.TabIndex = 9
		'
		'Label33
		'
		Me.Label33.Location = New System.Drawing.Point(596, 106)
		Me.Label33.Name = "Label33"
		Me.Label33.Size = New System.Drawing.Size(156, 16)
		Me.Label33.TabIndex = 10
		'
		'Command4
		'
		Me.Command4.Text = "M4"
		Me.Command4.Location = New System.Drawing.Point(460, 136)
		Me.Command4.Name = "Command4"
		Me.Command4.Size = New System.Drawing.Size(130, 28)
		Me.Command4.TabIndex = 11
		'
		'Label34
		'
		Me.Label34.Location = New System.Drawing.Point(596, 142)
		Me.Label34.Name = "Label34"
		Me.Label34.Size = New System.Drawing.Size(156, 16)
		Me.Label34.TabIndex = 12
		'
		'Command5
		'
		Me.Command5.Text = "M5"
		Me.Command5.Location = New System.Drawing.Point(460, 172)
		Me.Command5.Name = "Command5"
		Me.Command5.Size = New System.Drawing.Size(130, 28)
		Me.Command5.TabIndex = 13
		'
		'Label35
		'
		Me.Label35.Location = New System.Drawing.Point(596, 178)
		Me.Label35.Name = "Label35"
		Me.Label35.Size = New System.Drawing.Size(156, 16)
		Me.Label35.TabIndex = 14
		'
		'Command6
		'
		Me.Command6.Text = "M6"
		Me.Command6.Location = New System.Drawing.Point(460, 208)
		Me.Command6.Name = "Command6"
		Me.Command6.Size = New System.Drawing.Size(130, 28)
		Me.Command6.TabIndex = 15
		'
		'Label36
		'
		Me.Label36.Location = New System.Drawing.Point(596, 214)
		Me.Label36.Name = "Label36"
		Me.Label36.Size = New System.Drawing.Size(156, 16)
		Me.Label36.TabIndex = 16
		'
		'Command7
		'
		Me.Command7.Text = "M7"
		Me.Command7.Location = New System.Drawing.Point(460, 244)
		Me.Command7.Name = "Command7"
		Me.Command7.Size = New System.Drawing.Size(130, 28)
		Me.Command7.TabIndex = 17
		'
		'Label37
		'
		Me.Label37.Location = New System.Drawing.Point(596, 250)
		Me.Label37.Name = "Label37"
		Me.Label37.Size = New System.Drawing.Size(156, 16)
		Me.Label37.TabIndex = 18
		'
		'Command8
		'
		Me.Command8.Text = "M8"
		Me.Command8.Location = New System.Drawing.Point(460, 280)
		Me.Command8.Name = "Command8"
		Me.Command8.Size = New System.Drawing.Size(130, 28)
		Me.Command8.TabIndex = 19
		'
		'Label38
		'
		Me.Label38.Location = New System.Drawing.Point(596, 286)
		Me.Label38.Name = "Label38"
		Me.Label38.Size = New System.Drawing.Size(156, 16)
		Me.Label38.TabIndex = 20
		'
		'Command9
		'
		Me.Command9.Text = "M9"
		Me.Command9.Location = New System.Drawing.Point(460, 316)
		Me.Command9.Name = "Command9"
		Me.Command9.Size = New System.Drawing.Size(130, 28)
		Me.Command9.TabIndex = 21
		'
		'Label39
		'
		Me.Label39.Location = New System.Drawing.Point(596, 322)
		Me.Label39.Name = "Label39"
		Me.Label39.Size = New System.Drawing.Size(156, 16)
		Me.Label39.TabIndex = 22
		'
		'Command10
		'
		Me.Command10.Text = "M10"
		Me.Command10.Location = New System.Drawing.Point(460, 352)
		Me.Command10.Name = "Command10"
		Me.Command10.Size = New System.Drawing.Size(130, 28)
		Me.Command10.TabIndex = 23
		'
		'Label40
		'
		Me.Label40.Location = New System.Drawing.Point(596, 358)
		Me.Label40.Name = "Label40"
		Me.Label40.Size = New System.Drawing.Size(156, 16)
		Me.Label40.TabIndex = 24
		'
		'ComboBox1
		'
		Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboBox1.Visible = False
		Me.ComboBox1.Items.AddRange(New Object() {"1月", "2月", "3月", "4月", "5月", "6月", "7月", "8月", "9月", "10月", "11月", "12月", "標準"})
		Me.ComboBox1.Location = New System.Drawing.Point(460, 396)
		Me.ComboBox1.Name = "ComboBox1"
		Me.ComboBox1.Size = New System.Drawing.Size(90, 20)
		Me.ComboBox1.TabIndex = 25
		'
		'ComboBox2
		'
		Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboBox2.Visible = False
		Me.ComboBox2.Items.AddRange(New Object() {"地域1", "地域2", "地域3"})
		Me.ComboBox2.Location = New System.Drawing.Point(556, 396)
		Me.ComboBox2.Name = "ComboBox2"
		Me.ComboBox2.Size = New System.Drawing.Size(90, 20)
		Me.ComboBox2.TabIndex = 26
		'
		'ComboBox3
		'
		Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboBox3.Visible = False
		Me.ComboBox3.Items.AddRange(New Object() {"補正なし", "補正1", "補正2", "補正3"})
		Me.ComboBox3.Location = New System.Drawing.Point(652, 396)
		Me.ComboBox3.Name = "ComboBox3"
		Me.ComboBox3.Size = New System.Drawing.Size(100, 20)
		Me.ComboBox3.TabIndex = 27
		'
		'Button1
		'
		Me.Button1.Visible = False
		Me.Button1.Text = "再計算"
		Me.Button1.Location = New System.Drawing.Point(460, 430)
		Me.Button1.Name = "Button1"
		Me.Button1.Size = New System.Drawing.Size(100, 28)
		Me.Button1.TabIndex = 28
		'
		'Form41
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
		Me.ClientSize = New System.Drawing.Size(760, 468)
		Me.Controls.Add(Me.Button1)
		Me.Controls.Add(Me.ComboBox3)
		Me.Controls.Add(Me.ComboBox2)
		Me.Controls.Add(Me.ComboBox1)
		Me.Controls.Add(Me.Label40)
		Me.Controls.Add(Me.Command10)
		Me.Controls.Add(Me.Label39)
		Me.Controls.Add(Me.Command9)
		Me.Controls.Add(Me.Label38)
		Me.Controls.Add(Me.Command8)
		Me.Controls.Add(Me.Label37)
		Me.Controls.Add(Me.Command7)
		Me.Controls.Add(Me.Label36)
		Me.Controls.Add(Me.Command6)
		Me.Controls.Add(Me.Label35)
		Me.Controls.Add(Me.Command5)
		Me.Controls.Add(Me.Label34)
		Me.Controls.Add(Me.Command4)
		Me.Controls.Add(Me.Label33)
		Me.Controls.Add(Me.Command3)
		Me.Controls.Add(Me.Label32)
		Me.Controls.Add(Me.Command2)
		Me.Controls.Add(Me.Label31)
		Me.Controls.Add(Me.Command1)
		Me.Controls.Add(Me.Text1)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.List1)
		Me.Controls.Add(Me.Label1)
		Me.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Name = "Form41"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "検索"
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
End Class
