<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form54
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

	Public WithEvents Text1 As System.Windows.Forms.TextBox
	Public WithEvents Check1 As System.Windows.Forms.CheckBox
	Public WithEvents Command1 As System.Windows.Forms.Button
#End Region

	'注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.Text1 = New System.Windows.Forms.TextBox
		Me.Check1 = New System.Windows.Forms.CheckBox
		Me.Command1 = New System.Windows.Forms.Button
		Me.SuspendLayout()
		'
		'Text1
		'
		Me.Text1.Location = New System.Drawing.Point(8, 8)
		Me.Text1.Name = "Text1"
		Me.Text1.Size = New System.Drawing.Size(340, 19)
		Me.Text1.TabIndex = 0
		'
		'Check1
		'
		Me.Check1.Text = "部分一致も検索する"
		Me.Check1.Location = New System.Drawing.Point(8, 36)
		Me.Check1.Name = "Check1"
		Me.Check1.Size = New System.Drawing.Size(300, 20)
		Me.Check1.TabIndex = 1
		'
		'Command1
		'
		Me.Command1.Text = "検索"
		Me.Command1.Location = New System.Drawing.Point(248, 70)
		Me.Command1.Name = "Command1"
		Me.Command1.Size = New System.Drawing.Size(100, 28)
		Me.Command1.TabIndex = 2
		'
		'Form54
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
		Me.ClientSize = New System.Drawing.Size(360, 106)
		Me.Controls.Add(Me.Command1)
		Me.Controls.Add(Me.Check1)
		Me.Controls.Add(Me.Text1)
		Me.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.AcceptButton = Me.Command1
		Me.Name = "Form54"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "生物名検索"
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
End Class
