<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form53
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
	Public WithEvents Label2 As System.Windows.Forms.Label
#End Region

	'注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.Label1 = New System.Windows.Forms.Label
		Me.List1 = New System.Windows.Forms.ListBox
		Me.Label2 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		'
		'Label1
		'
		Me.Label1.Font = New System.Drawing.Font("MS Gothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label1.Text = "   No.  生物名                  （科名）"
		Me.Label1.Location = New System.Drawing.Point(8, 8)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(500, 18)
		Me.Label1.TabIndex = 0
		'
		'List1
		'
		Me.List1.Font = New System.Drawing.Font("MS Gothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.List1.ItemHeight = 14
		Me.List1.Location = New System.Drawing.Point(8, 28)
		Me.List1.Name = "List1"
		Me.List1.Size = New System.Drawing.Size(500, 370)
		Me.List1.TabIndex = 1
		'
		'Label2
		'
		Me.Label2.Location = New System.Drawing.Point(8, 402)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(300, 20)
		Me.Label2.TabIndex = 2
		'
		'Form53
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
		Me.ClientSize = New System.Drawing.Size(520, 424)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.List1)
		Me.Controls.Add(Me.Label1)
		Me.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Name = "Form53"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "リスト検索"
		Me.ResumeLayout(False)

	End Sub
End Class
