<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form51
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

	Public WithEvents List1 As System.Windows.Forms.ListBox
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents List2 As System.Windows.Forms.ListBox
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Command1 As System.Windows.Forms.Button
#End Region

	'注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.List1 = New System.Windows.Forms.ListBox
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.List2 = New System.Windows.Forms.ListBox
		Me.Label5 = New System.Windows.Forms.Label
		Me.Command1 = New System.Windows.Forms.Button
		Me.SuspendLayout()
		'
		'List1
		'
		Me.List1.ItemHeight = 12
		Me.List1.Location = New System.Drawing.Point(8, 28)
		Me.List1.Name = "List1"
		Me.List1.Size = New System.Drawing.Size(200, 340)
		Me.List1.TabIndex = 0
		'
		'Label4
		'
		Me.Label4.Location = New System.Drawing.Point(8, 376)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(200, 20)
		Me.Label4.TabIndex = 1
		'
		'Label2
		'
		Me.Label2.Location = New System.Drawing.Point(220, 8)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(360, 18)
		Me.Label2.TabIndex = 2
		'
		'List2
		'
		Me.List2.Font = New System.Drawing.Font("MS Gothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.List2.ItemHeight = 14
		Me.List2.Location = New System.Drawing.Point(220, 28)
		Me.List2.Name = "List2"
		Me.List2.Size = New System.Drawing.Size(370, 340)
		Me.List2.TabIndex = 3
		'
		'Label5
		'
		Me.Label5.Location = New System.Drawing.Point(220, 376)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(250, 20)
		Me.Label5.TabIndex = 4
		'
		'Command1
		'
		Me.Command1.Text = "図示"
		Me.Command1.Location = New System.Drawing.Point(480, 370)
		Me.Command1.Name = "Command1"
		Me.Command1.Size = New System.Drawing.Size(110, 28)
		Me.Command1.TabIndex = 5
		'
		'Form51
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
		Me.ClientSize = New System.Drawing.Size(600, 404)
		Me.Controls.Add(Me.Command1)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.List2)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.List1)
		Me.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Name = "Form51"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "科名検索"
		Me.ResumeLayout(False)

	End Sub
End Class
