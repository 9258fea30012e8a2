<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form43b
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
	
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Image1 As System.Windows.Forms.PictureBox
	Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
	Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
#End Region 
	
	'注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して修正できます。  
	'コード エディタを使って修正しないでください。
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(Form43b))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Command1 = New System.Windows.Forms.Button
		Me.Image1 = New System.Windows.Forms.PictureBox
		Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
		Me.MenuItem1 = New System.Windows.Forms.MenuItem
		CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Command1
		'
		Me.Command1.BackColor = System.Drawing.SystemColors.Control
		Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command1.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command1.Location = New System.Drawing.Point(18667, 6872)
		Me.Command1.Name = "Command1"
		Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command1.Size = New System.Drawing.Size(1, 1)
		Me.Command1.TabIndex = 0
		Me.Command1.Text = "終了"
		Me.Command1.UseVisualStyleBackColor = False
		'
		'Image1
		'
		Me.Image1.BackColor = System.Drawing.SystemColors.Window
		Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image1.Location = New System.Drawing.Point(0, 0)
		Me.Image1.Margin = New System.Windows.Forms.Padding(0)
		Me.Image1.Name = "Image1"
		Me.Image1.Padding = New System.Windows.Forms.Padding(2, 0, 10, 24)
		Me.Image1.Size = New System.Drawing.Size(498, 327)
		Me.Image1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
		Me.Image1.TabIndex = 1
		Me.Image1.TabStop = False
		'
		'ContextMenu1
		'
		Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1})
		'
		'MenuItem1
		'
		Me.MenuItem1.Index = 0
		Me.MenuItem1.Text = "画像表示終了(&E)"
		'
		'Form43b
		'
		Me.AcceptButton = Me.Command1
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 11)
		Me.BackColor = System.Drawing.Color.White
		Me.CancelButton = Me.Command1
		Me.ClientSize = New System.Drawing.Size(877, 501)
		Me.ContextMenu = Me.ContextMenu1
		Me.Controls.Add(Me.Command1)
		Me.Controls.Add(Me.Image1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("MS UI Gothic", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(30, 166)
		Me.Name = "Form43b"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "ＵＰ画像表示"
		CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
End Class
