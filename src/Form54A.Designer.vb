<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form54A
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
#End Region

	'注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.List1 = New System.Windows.Forms.ListBox
		Me.Label4 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		'
		'List1
		'
		Me.List1.Font = New System.Drawing.Font("MS Gothic", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.List1.ItemHeight = 14
		Me.List1.Location = New System.Drawing.Point(8, 8)
		Me.List1.Name = "List1"
		Me.List1.Size = New System.Drawing.Size(500, 370)
		Me.List1.TabIndex = 0
		'
		'Label4
		'
		Me.Label4.Location = New System.Drawing.Point(8, 384)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(300, 20)
		Me.Label4.TabIndex = 1
		'
		'Form54A
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
		Me.ClientSize = New System.Drawing.Size(520, 412)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.List1)
		Me.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Name = "Form54A"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "生物名検索結果"
		Me.ResumeLayout(False)

	End Sub
End Class
