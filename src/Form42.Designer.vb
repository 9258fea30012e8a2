<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form42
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

	Public WithEvents Image1 As System.Windows.Forms.PictureBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label21 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label22 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label23 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label24 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label25 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label26 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label27 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Label28 As System.Windows.Forms.Label
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Label29 As System.Windows.Forms.Label
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents Label30 As System.Windows.Forms.Label
	Public WithEvents Label12 As System.Windows.Forms.Label
	Public WithEvents Command1 As System.Windows.Forms.Button
#End Region

	'注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.Image1 = New System.Windows.Forms.PictureBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label21 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label22 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label23 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label24 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label25 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label26 = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.Label27 = New System.Windows.Forms.Label
		Me.Label8 = New System.Windows.Forms.Label
		Me.Label28 = New System.Windows.Forms.Label
		Me.Label9 = New System.Windows.Forms.Label
		Me.Label29 = New System.Windows.Forms.Label
		Me.Label10 = New System.Windows.Forms.Label
		Me.Label30 = New System.Windows.Forms.Label
		Me.Label12 = New System.Windows.Forms.Label
		Me.Command1 = New System.Windows.Forms.Button
		CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Image1
		'
		Me.Image1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
		Me.Image1.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Image1.Location = New System.Drawing.Point(8, 8)
		Me.Image1.Name = "Image1"
		Me.Image1.Size = New System.Drawing.Size(360, 300)
		Me.Image1.TabIndex = 0
		Me.Image1.TabStop = False
		'
		'Label1
		'
		Me.Label1.Location = New System.Drawing.Point(380, 8)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(130, 20)
		Me.Label1.TabIndex = 1
		'
		'Label21
		'
		Me.Label21.Location = New System.Drawing.Point(516, 8)
		Me.Label21.Name = "Label21"
		Me.Label21.Size = New System.Drawing.Size(236, 20)
		Me.Label21.TabIndex = 2
		'
		'Label2
		'
		Me.Label2.Location = New System.Drawing.Point(380, 32)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(130, 20)
		Me.Label2.TabIndex = 3
		'
		'Label22
		'
		Me.Label22.Location = New System.Drawing.Point(516, 32)
		Me.Label22.Name = "Label22"
		Me.Label22.Size = New System.Drawing.Size(236, 20)
		Me.Label22.TabIndex = 4
		'
		'Label3
		'
		Me.Label3.Location = New System.Drawing.Point(380, 56)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(130, 20)
		Me.Label3.TabIndex = 5
		'
		'Label23
		'
		Me.Label23.Location = New System.Drawing.Point(516, 56)
		Me.Label23.Name = "Label23"
		Me.Label23.Size = New System.Drawing.Size(236, 20)
		Me.Label23.TabIndex = 6
		'
		'Label4
		'
		Me.Label4.Location = New System.Drawing.Point(380, 80)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(130, 20)
		Me.Label4.TabIndex = 7
		'
		'Label24
		'
		Me.Label24.Location = New System.Drawing.Point(516, 80)
		Me.Label24.Name = "Label24"
		Me.Label24.Size = New System.Drawing.Size(236, 20)
		Me.Label24.TabIndex = 8
		'
		'Label5
		'
		Me.Label5.Location = New System.Drawing.Point(380, 104)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(130, 20)
		Me.Label5.TabIndex = 9
		'
		'Label25
		'
		Me.Label25.Location = New System.Drawing.Point(516, 104)
		Me.Label25.Name = "Label25"
		Me.Label25.Size = New System.Drawing.Size(236, 20)
		Me.Label25.TabIndex = 10
		'
		'Label6
		'
		Me.Label6.Location = New System.Drawing.Point(380, 128)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(130, 20)
		Me.Label6.TabIndex = 11
		'
		'Label26
		'
		Me.Label26.Location = New System.Drawing.Point(516, 128)
		Me.Label26.Name = "Label26"
		Me.Label26.Size = New System.Drawing.Size(236, 20)
		Me.Label26.TabIndex = 12
		'
		'Label7
		'
		Me.Label7.Location = New System.Drawing.Point(380, 152)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(130, 20)
		Me.Label7.TabIndex = 13
		'
		'Label27
		'
		Me.Label27.Location = New System.Drawing.Point(516, 152)
		Me.Label27.Name = "Label27"
		Me.Label27.Size = New System.Drawing.Size(236, 20)
		Me.Label27.TabIndex = 14
		'
		'Label8
		'
		Me.Label8.Location = New System.Drawing.Point(380, 176)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(130, 20)
		Me.Label8.TabIndex = 15
		'
		'Label28
		'
		Me.Label28.Location = New System.Drawing.Point(516, 176)
		Me.Label28.Name = "Label28"
		Me.Label28.Size = New System.Drawing.Size(236, 20)
		Me.Label28.TabIndex = 16
		'
		'Label9
		'
		Me.Label9.Location = New System.Drawing.Point(380, 200)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(130, 20)
		Me.Label9.TabIndex = 17
		'
		'Label29
		'
		Me.Label29.Location = New System.Drawing.Point(516, 200)
		Me.Label29.Name = "Label29"
		Me.Label29.Size = New System.Drawing.Size(236, 20)
		Me.Label29.TabIndex = 18
		'
		'Label10
		'
		Me.Label10.Location = New System.Drawing.Point(380, 224)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(130, 20)
		Me.Label10.TabIndex = 19
		'
		'Label30
		'
		Me.Label30.Location = New System.Drawing.Point(516, 224)
		Me.Label30.Name = "Label30"
		Me.Label30.Size = New System.Drawing.Size(236, 20)
		Me.Label30.TabIndex = 20
		'
		'Label12
		'
		Me.Label12.Location = New System.Drawing.Point(380, 252)
		Me.Label12.Name = "Label12"
		Me.Label12.Size = New System.Drawing.Size(372, 20)
		Me.Label12.TabIndex = 21
		'
		'Command1
		'
		Me.Command1.Text = "レイアウト"
		Me.Command1.Location = New System.Drawing.Point(380, 280)
		Me.Command1.Name = "Command1"
		Me.Command1.Size = New System.Drawing.Size(140, 28)
		Me.Command1.TabIndex = 22
		'
		'Form42
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
		Me.ClientSize = New System.Drawing.Size(760, 316)
		Me.Controls.Add(Me.Command1)
		Me.Controls.Add(Me.Label12)
		Me.Controls.Add(Me.Label30)
		Me.Controls.Add(Me.Label10)
		Me.Controls.Add(Me.Label29)
		Me.Controls.Add(Me.Label9)
		Me.Controls.Add(Me.Label28)
		Me.Controls.Add(Me.Label8)
		Me.Controls.Add(Me.Label27)
		Me.Controls.Add(Me.Label7)
		Me.Controls.Add(Me.Label26)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.Label25)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.Label24)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Label23)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label22)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label21)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Image1)
		Me.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Name = "Form42"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "生物名"
		CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
End Class
