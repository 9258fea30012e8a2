<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form46A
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
	Public WithEvents Label11 As System.Windows.Forms.Label
#End Region

	'注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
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
		Me.Label11 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		'
		'Label1
		'
		Me.Label1.Location = New System.Drawing.Point(8, 8)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(140, 20)
		Me.Label1.TabIndex = 0
		'
		'Label21
		'
		Me.Label21.Location = New System.Drawing.Point(150, 8)
		Me.Label21.Name = "Label21"
		Me.Label21.Size = New System.Drawing.Size(262, 20)
		Me.Label21.TabIndex = 1
		'
		'Label2
		'
		Me.Label2.Location = New System.Drawing.Point(8, 32)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(140, 20)
		Me.Label2.TabIndex = 2
		'
		'Label22
		'
		Me.Label22.Location = New System.Drawing.Point(150, 32)
		Me.Label22.Name = "Label22"
		Me.Label22.Size = New System.Drawing.Size(262, 20)
		Me.Label22.TabIndex = 3
		'
		'Label3
		'
		Me.Label3.Location = New System.Drawing.Point(8, 56)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(140, 20)
		Me.Label3.TabIndex = 4
		'
		'Label23
		'
		Me.Label23.Location = New System.Drawing.Point(150, 56)
		Me.Label23.Name = "Label23"
		Me.Label23.Size = New System.Drawing.Size(262, 20)
		Me.Label23.TabIndex = 5
		'
		'Label4
		'
		Me.Label4.Location = New System.Drawing.Point(8, 80)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(140, 20)
		Me.Label4.TabIndex = 6
		'
		'Label24
		'
		Me.Label24.Location = New System.Drawing.Point(150, 80)
		Me.Label24.Name = "Label24"
		Me.Label24.Size = New System.Drawing.Size(262, 20)
		Me.Label24.TabIndex = 7
		'
		'Label5
		'
		Me.Label5.Location = New System.Drawing.Point(8, 104)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(140, 20)
		Me.Label5.TabIndex = 8
		'
		'Label25
		'
		Me.Label25.Location = New System.Drawing.Point(150, 104)
		Me.Label25.Name = "Label25"
		Me.Label25.Size = New System.Drawing.Size(262, 20)
		Me.Label25.TabIndex = 9
		'
		'Label6
		'
		Me.Label6.Location = New System.Drawing.Point(8, 128)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(140, 20)
		Me.Label6.TabIndex = 10
		'
		'Label26
		'
		Me.Label26.Location = New System.Drawing.Point(150, 128)
		Me.Label26.Name = "Label26"
		Me.Label26.Size = New System.Drawing.Size(262, 20)
		Me.Label26.TabIndex = 11
		'
		'Label7
		'
		Me.Label7.Location = New System.Drawing.Point(8, 152)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(140, 20)
		Me.Label7.TabIndex = 12
		'
		'Label27
		'
		Me.Label27.Location = New System.Drawing.Point(150, 152)
		Me.Label27.Name = "Label27"
		Me.Label27.Size = New System.Drawing.Size(262, 20)
		Me.Label27.TabIndex = 13
		'
		'Label8
		'
		Me.Label8.Location = New System.Drawing.Point(8, 176)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(140, 20)
		Me.Label8.TabIndex = 14
		'
		'Label28
		'
		Me.Label28.Location = New System.Drawing.Point(150, 176)
		Me.Label28.Name = "Label28"
		Me.Label28.Size = New System.Drawing.Size(262, 20)
		Me.Label28.TabIndex = 15
		'
		'Label9
		'
		Me.Label9.Location = New System.Drawing.Point(8, 200)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(140, 20)
		Me.Label9.TabIndex = 16
		'
		'Label29
		'
		Me.Label29.Location = New System.Drawing.Point(150, 200)
		Me.Label29.Name = "Label29"
		Me.Label29.Size = New System.Drawing.Size(262, 20)
		Me.Label29.TabIndex = 17
		'
		'Label10
		'
		Me.Label10.Location = New System.Drawing.Point(8, 224)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(140, 20)
		Me.Label10.TabIndex = 18
		'
		'Label30
		'
		Me.Label30.Location = New System.Drawing.Point(150, 224)
		Me.Label30.Name = "Label30"
		Me.Label30.Size = New System.Drawing.Size(262, 20)
		Me.Label30.TabIndex = 19
		'
		'Label11
		'
		Me.Label11.Location = New System.Drawing.Point(8, 252)
		Me.Label11.Name = "Label11"
		Me.Label11.Size = New System.Drawing.Size(404, 20)
		Me.Label11.TabIndex = 20
		'
		'Form46A
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
		Me.ClientSize = New System.Drawing.Size(420, 280)
		Me.Controls.Add(Me.Label11)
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
		Me.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Name = "Form46A"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "特徴表"
		Me.ResumeLayout(False)

	End Sub
End Class
