<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form45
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
	Public WithEvents Image2 As System.Windows.Forms.PictureBox
	Public WithEvents Image3 As System.Windows.Forms.PictureBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Button1 As System.Windows.Forms.Button
	Public WithEvents Command2 As System.Windows.Forms.Button
	Public WithEvents Command1 As System.Windows.Forms.Button
#End Region

	'注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.Image1 = New System.Windows.Forms.PictureBox
		Me.Image2 = New System.Windows.Forms.PictureBox
		Me.Image3 = New System.Windows.Forms.PictureBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.Button1 = New System.Windows.Forms.Button
		Me.Command2 = New System.Windows.Forms.Button
		Me.Command1 = New System.Windows.Forms.Button
		CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Image2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Image3, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Image1
		'
		Me.Image1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
		Me.Image1.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Image1.Location = New System.Drawing.Point(8, 8)
		Me.Image1.Name = "Image1"
		Me.Image1.Size = New System.Drawing.Size(240, 200)
		Me.Image1.TabIndex = 0
		Me.Image1.TabStop = False
		'
		'Image2
		'
		Me.Image2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
		Me.Image2.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Image2.Location = New System.Drawing.Point(264, 8)
		Me.Image2.Name = "Image2"
		Me.Image2.Size = New System.Drawing.Size(240, 200)
		Me.Image2.TabIndex = 1
		Me.Image2.TabStop = False
		'
		'Image3
		'
		Me.Image3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
		Me.Image3.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Image3.Location = New System.Drawing.Point(520, 8)
		Me.Image3.Name = "Image3"
		Me.Image3.Size = New System.Drawing.Size(240, 200)
		Me.Image3.TabIndex = 2
		Me.Image3.TabStop = False
		'
		'Label1
		'
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Label1.Location = New System.Drawing.Point(8, 212)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(240, 20)
		Me.Label1.TabIndex = 3
		'
		'Label2
		'
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Label2.Location = New System.Drawing.Point(264, 212)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(240, 20)
		Me.Label2.TabIndex = 4
		'
		'Label3
		'
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Label3.Location = New System.Drawing.Point(520, 212)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(240, 20)
		Me.Label3.TabIndex = 5
		'
		'Label4
		'
		Me.Label4.Visible = False
		Me.Label4.Location = New System.Drawing.Point(8, 236)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(240, 20)
		Me.Label4.TabIndex = 6
		'
		'Label5
		'
		Me.Label5.Visible = False
		Me.Label5.Location = New System.Drawing.Point(264, 236)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(240, 20)
		Me.Label5.TabIndex = 7
		'
		'Label6
		'
		Me.Label6.Visible = False
		Me.Label6.Location = New System.Drawing.Point(520, 236)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(240, 20)
		Me.Label6.TabIndex = 8
		'
		'Button1
		'
		Me.Button1.Visible = False
		Me.Button1.Text = "再計算"
		Me.Button1.Location = New System.Drawing.Point(8, 264)
		Me.Button1.Name = "Button1"
		Me.Button1.Size = New System.Drawing.Size(100, 28)
		Me.Button1.TabIndex = 9
		'
		'Command2
		'
		Me.Command2.Text = "前へ"
		Me.Command2.Location = New System.Drawing.Point(568, 264)
		Me.Command2.Name = "Command2"
		Me.Command2.Size = New System.Drawing.Size(100, 28)
		Me.Command2.TabIndex = 10
		'
		'Command1
		'
		Me.Command1.Text = "次へ"
		Me.Command1.Location = New System.Drawing.Point(672, 264)
		Me.Command1.Name = "Command1"
		Me.Command1.Size = New System.Drawing.Size(100, 28)
		Me.Command1.TabIndex = 11
		'
		'Form45
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
		Me.ClientSize = New System.Drawing.Size(780, 300)
		Me.Controls.Add(Me.Command1)
		Me.Controls.Add(Me.Command2)
		Me.Controls.Add(Me.Button1)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Image3)
		Me.Controls.Add(Me.Image2)
		Me.Controls.Add(Me.Image1)
		Me.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Name = "Form45"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "図示検索"
		CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Image2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Image3, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
End Class
