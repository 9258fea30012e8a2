<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form43T
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
    Public WithEvents txtDisplayBox As System.Windows.Forms.TextBox
    '注意:  以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form43T))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Command1 = New System.Windows.Forms.Button()
        Me.txtDisplayBox = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Command1.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(30120, 30080)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(40, 23)
        Me.Command1.TabIndex = 0
        Me.Command1.Text = "終了"
        '
        'txtDisplayBox
        '
        Me.txtDisplayBox.AcceptsReturn = True
        Me.txtDisplayBox.AcceptsTab = True
        Me.txtDisplayBox.BackColor = System.Drawing.Color.LightCyan
        Me.txtDisplayBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDisplayBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtDisplayBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDisplayBox.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDisplayBox.ForeColor = System.Drawing.Color.Black
        Me.txtDisplayBox.HideSelection = False
        Me.txtDisplayBox.Location = New System.Drawing.Point(0, 0)
        Me.txtDisplayBox.MaxLength = 0
        Me.txtDisplayBox.Multiline = True
        Me.txtDisplayBox.Name = "txtDisplayBox"
        Me.txtDisplayBox.ReadOnly = True
        Me.txtDisplayBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDisplayBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDisplayBox.Size = New System.Drawing.Size(560, 217)
        Me.txtDisplayBox.TabIndex = 2
        Me.txtDisplayBox.Text = "Text1"
        '
        'Form43T
        '
        Me.AcceptButton = Me.Command1
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.Command1
        Me.ClientSize = New System.Drawing.Size(560, 217)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.txtDisplayBox)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Location = New System.Drawing.Point(63, 175)
        Me.Name = "Form43T"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Form1"
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
