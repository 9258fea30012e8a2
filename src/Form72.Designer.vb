<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form72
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

	Public OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
#End Region

	'注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
		Me.SuspendLayout()
		'
		'OpenFileDialog1
		'
		'
		'Form72
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
		Me.ClientSize = New System.Drawing.Size(200, 40)
		Me.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Name = "Form72"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "画像データ閲覧"
		Me.ResumeLayout(False)

	End Sub
End Class
