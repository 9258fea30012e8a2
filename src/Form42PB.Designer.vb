<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form42PB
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

	Public FontDialog1 As System.Windows.Forms.FontDialog
	Public WithEvents Image1 As System.Windows.Forms.PictureBox
	Public WithEvents Image2 As System.Windows.Forms.PictureBox
	Public WithEvents Picture3 As System.Windows.Forms.Label
	Public WithEvents Picture4 As System.Windows.Forms.PictureBox
	Public WithEvents Text1 As System.Windows.Forms.TextBox
	Public WithEvents Text2 As System.Windows.Forms.TextBox
	Public WithEvents Text3 As System.Windows.Forms.TextBox
	Public WithEvents Text6 As System.Windows.Forms.TextBox
	Public WithEvents Text7 As System.Windows.Forms.TextBox
	Public WithEvents Text8 As System.Windows.Forms.TextBox
	Public WithEvents Text11 As System.Windows.Forms.TextBox
	Public WithEvents Text14 As System.Windows.Forms.TextBox
	Public WithEvents Text15 As System.Windows.Forms.TextBox
	Public WithEvents Text16 As System.Windows.Forms.TextBox
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Command2 As System.Windows.Forms.Button
#End Region

	'注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.FontDialog1 = New System.Windows.Forms.FontDialog
		Me.Image1 = New System.Windows.Forms.PictureBox
		Me.Image2 = New System.Windows.Forms.PictureBox
		Me.Picture3 = New System.Windows.Forms.Label
		Me.Picture4 = New System.Windows.Forms.PictureBox
		Me.Text1 = New System.Windows.Forms.TextBox
		Me.Text2 = New System.Windows.Forms.TextBox
		Me.Text3 = New System.Windows.Forms.TextBox
		Me.Text6 = New System.Windows.Forms.TextBox
		Me.Text7 = New System.Windows.Forms.TextBox
		Me.Text8 = New System.Windows.Forms.TextBox
		Me.Text11 = New System.Windows.Forms.TextBox
		Me.Text14 = New System.Windows.Forms.TextBox
		Me.Text15 = New System.Windows.Forms.TextBox
		Me.Text16 = New System.Windows.Forms.TextBox
		Me.Command1 = New System.Windows.Forms.Button
		Me.Command2 = New System.Windows.Forms.Button
		CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Image2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Picture4, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'FontDialog1
		'
		Me.FontDialog1.ShowColor = True
		'
		'Image1
		'
		Me.Image1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.Image1.Location = New System.Drawing.Point(30, 30)
		Me.Image1.Name = "Image1"
		Me.Image1.Size = New System.Drawing.Size(360, 300)
		Me.Image1.TabIndex = 0
		Me.Image1.TabStop = False
		'
		'Image2
		'
		Me.Image2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.Image2.Location = New System.Drawing.Point(30, 350)
		Me.Image2.Name = "Image2"
		Me.Image2.Size = New System.Drawing.Size(250, 200)
		Me.Image2.TabIndex = 1
		Me.Image2.TabStop = False
		'
		'Picture3
		'
		Me.Picture3.Location = New System.Drawing.Point(30, 20)
		Me.Picture3.Name = "Picture3"
		Me.Picture3.Size = New System.Drawing.Size(200, 24)
		Me.Picture3.TabIndex = 2
		'
		'Picture4
		'
		Me.Picture4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Picture4.Location = New System.Drawing.Point(100, 30)
		Me.Picture4.Name = "Picture4"
		Me.Picture4.Size = New System.Drawing.Size(34, 65)
		Me.Picture4.TabIndex = 3
		Me.Picture4.TabStop = False
		'
		'Text1
		'
		Me.Text1.Location = New System.Drawing.Point(800, 8)
		Me.Text1.Name = "Text1"
		Me.Text1.Size = New System.Drawing.Size(190, 19)
		Me.Text1.TabIndex = 4
		'
		'Text2
		'
		Me.Text2.Location = New System.Drawing.Point(800, 34)
		Me.Text2.Name = "Text2"
		Me.Text2.Size = New System.Drawing.Size(190, 19)
		Me.Text2.TabIndex = 5
		'
		'Text3
		'
		Me.Text3.Location = New System.Drawing.Point(800, 60)
		Me.Text3.Name = "Text3"
		Me.Text3.Size = New System.Drawing.Size(190, 19)
		Me.Text3.TabIndex = 6
		'
		'Text6
		'
		Me.Text6.Location = New System.Drawing.Point(800, 86)
		Me.Text6.Name = "Text6"
		Me.Text6.Size = New System.Drawing.Size(190, 19)
		Me.Text6.TabIndex = 7
		'
		'Text7
		'
		Me.Text7.Location = New System.Drawing.Point(800, 112)
		Me.Text7.Name = "Text7"
		Me.Text7.Size = New System.Drawing.Size(190, 19)
		Me.Text7.TabIndex = 8
		'
		'Text8
		'
		Me.Text8.Location = New System.Drawing.Point(800, 138)
		Me.Text8.Name = "Text8"
		Me.Text8.Size = New System.Drawing.Size(190, 19)
		Me.Text8.TabIndex = 9
		'
		'Text11
		'
		Me.Text11.Location = New System.Drawing.Point(800, 164)
		Me.Text11.Name = "Text11"
		Me.Text11.Size = New System.Drawing.Size(190, 19)
		Me.Text11.TabIndex = 10
		'
		'Text14
		'
		Me.Text14.Location = New System.Drawing.Point(800, 190)
		Me.Text14.Name = "Text14"
		Me.Text14.Size = New System.Drawing.Size(190, 19)
		Me.Text14.TabIndex = 11
		'
		'Text15
		'
		Me.Text15.Location = New System.Drawing.Point(800, 216)
		Me.Text15.Name = "Text15"
		Me.Text15.Size = New System.Drawing.Size(190, 19)
		Me.Text15.TabIndex = 12
		'
		'Text16
		'
		Me.Text16.Location = New System.Drawing.Point(800, 242)
		Me.Text16.Name = "Text16"
		Me.Text16.Size = New System.Drawing.Size(190, 19)
		Me.Text16.TabIndex = 13
		'
		'Command1
		'
		Me.Command1.Text = "フォント"
		Me.Command1.Location = New System.Drawing.Point(800, 272)
		Me.Command1.Name = "Command1"
		Me.Command1.Size = New System.Drawing.Size(90, 28)
		Me.Command1.TabIndex = 14
		'
		'Command2
		'
		Me.Command2.Text = "配置"
		Me.Command2.Location = New System.Drawing.Point(900, 272)
		Me.Command2.Name = "Command2"
		Me.Command2.Size = New System.Drawing.Size(90, 28)
		Me.Command2.TabIndex = 15
		'
		'Form42PB
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
		Me.ClientSize = New System.Drawing.Size(1000, 600)
		Me.Controls.Add(Me.Command2)
		Me.Controls.Add(Me.Command1)
		Me.Controls.Add(Me.Text16)
		Me.Controls.Add(Me.Text15)
		Me.Controls.Add(Me.Text14)
		Me.Controls.Add(Me.Text11)
		Me.Controls.Add(Me.Text8)
		Me.Controls.Add(Me.Text7)
		Me.Controls.Add(Me.Text6)
		Me.Controls.Add(Me.Text3)
		Me.Controls.Add(Me.Text2)
		Me.Controls.Add(Me.Text1)
		Me.Controls.Add(Me.Picture4)
		Me.Controls.Add(Me.Picture3)
		Me.Controls.Add(Me.Image2)
		Me.Controls.Add(Me.Image1)
		Me.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.BackColor = System.Drawing.Color.White
		Me.Name = "Form42PB"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "レイアウト"
		CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Image2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Picture4, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
End Class
