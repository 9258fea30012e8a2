Partial Class MDIForm1
#Region "Windows フォーム デザイナによって生成されたコード "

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
    Public WithEvents MENU41 As System.Windows.Forms.MenuItem
    Public WithEvents MENU42 As System.Windows.Forms.MenuItem
    Public WithEvents MENU43 As System.Windows.Forms.MenuItem
    Public WithEvents MENU44 As System.Windows.Forms.MenuItem
    Public WithEvents MENU45 As System.Windows.Forms.MenuItem
    Public WithEvents MENU46 As System.Windows.Forms.MenuItem
    Public WithEvents MENU47 As System.Windows.Forms.MenuItem
    Public WithEvents MENU49 As System.Windows.Forms.MenuItem
    Public WithEvents MENU4A As System.Windows.Forms.MenuItem
    Public WithEvents MENU4 As System.Windows.Forms.MenuItem
    Public WithEvents MENU51 As System.Windows.Forms.MenuItem
    Public WithEvents MENU52 As System.Windows.Forms.MenuItem
    Public WithEvents MENU53 As System.Windows.Forms.MenuItem
    Public WithEvents MENU54 As System.Windows.Forms.MenuItem
    Public WithEvents MENU5 As System.Windows.Forms.MenuItem
    Public WithEvents MENU61 As System.Windows.Forms.MenuItem
    Public WithEvents MENU62 As System.Windows.Forms.MenuItem
    Public WithEvents MENU65 As System.Windows.Forms.MenuItem
    Public WithEvents MENU66 As System.Windows.Forms.MenuItem
    Public WithEvents MENU6 As System.Windows.Forms.MenuItem
    Public WithEvents MENU71 As System.Windows.Forms.MenuItem
    Public WithEvents MENU72 As System.Windows.Forms.MenuItem
    Public WithEvents MENU73 As System.Windows.Forms.MenuItem
    Public WithEvents MENU74 As System.Windows.Forms.MenuItem
    Public WithEvents MENU7 As System.Windows.Forms.MenuItem
    Public WithEvents Menu91 As System.Windows.Forms.MenuItem
    Public WithEvents Menu93 As System.Windows.Forms.MenuItem
    Public WithEvents MENU94 As System.Windows.Forms.MenuItem
    Public WithEvents MENU9 As System.Windows.Forms.MenuItem
    Public MainMenu1 As System.Windows.Forms.MainMenu
    Public WithEvents MENU1 As System.Windows.Forms.MenuItem
    Public WithEvents MENU11 As System.Windows.Forms.MenuItem
    Public WithEvents MENU12 As System.Windows.Forms.MenuItem
    Public WithEvents MENU13 As System.Windows.Forms.MenuItem
    Public WithEvents MENU14 As System.Windows.Forms.MenuItem
    Public WithEvents MENU15 As System.Windows.Forms.MenuItem
    Public WithEvents Menu18 As System.Windows.Forms.MenuItem
    Public WithEvents Menu19 As System.Windows.Forms.MenuItem
    Public WithEvents Menu1a As System.Windows.Forms.MenuItem
    Public WithEvents Menu17 As System.Windows.Forms.MenuItem
    Public WithEvents MENU16 As System.Windows.Forms.MenuItem
    Friend WithEvents ken01 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ken02 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ken03 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ken04 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ken05 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ken06 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ken07 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ken08 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ken09 As System.Windows.Forms.ToolStripButton
    Friend WithEvents kai01 As System.Windows.Forms.ToolStripButton
    Friend WithEvents opt01 As System.Windows.Forms.ToolStripButton
    Friend WithEvents HE As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して修正できます。
    'コード エディタを使って修正しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDIForm1))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.MENU1 = New System.Windows.Forms.MenuItem()
        Me.MENU11 = New System.Windows.Forms.MenuItem()
        Me.MENU12 = New System.Windows.Forms.MenuItem()
        Me.MENU13 = New System.Windows.Forms.MenuItem()
        Me.MENU14 = New System.Windows.Forms.MenuItem()
        Me.MENU15 = New System.Windows.Forms.MenuItem()
        Me.MENU16 = New System.Windows.Forms.MenuItem()
        Me.Menu17 = New System.Windows.Forms.MenuItem()
        Me.Menu18 = New System.Windows.Forms.MenuItem()
        Me.Menu19 = New System.Windows.Forms.MenuItem()
        Me.Menu1a = New System.Windows.Forms.MenuItem()
        Me.MENU4 = New System.Windows.Forms.MenuItem()
        Me.MENU41 = New System.Windows.Forms.MenuItem()
        Me.MENU42 = New System.Windows.Forms.MenuItem()
        Me.MENU43 = New System.Windows.Forms.MenuItem()
        Me.MENU44 = New System.Windows.Forms.MenuItem()
        Me.MENU45 = New System.Windows.Forms.MenuItem()
        Me.MENU46 = New System.Windows.Forms.MenuItem()
        Me.MENU47 = New System.Windows.Forms.MenuItem()
        Me.MENU49 = New System.Windows.Forms.MenuItem()
        Me.MENU4A = New System.Windows.Forms.MenuItem()
        Me.MENU5 = New System.Windows.Forms.MenuItem()
        Me.MENU51 = New System.Windows.Forms.MenuItem()
        Me.MENU52 = New System.Windows.Forms.MenuItem()
        Me.MENU53 = New System.Windows.Forms.MenuItem()
        Me.MENU54 = New System.Windows.Forms.MenuItem()
        Me.MENU6 = New System.Windows.Forms.MenuItem()
        Me.MENU61 = New System.Windows.Forms.MenuItem()
        Me.MENU62 = New System.Windows.Forms.MenuItem()
        Me.MENU65 = New System.Windows.Forms.MenuItem()
        Me.MENU66 = New System.Windows.Forms.MenuItem()
        Me.MENU7 = New System.Windows.Forms.MenuItem()
        Me.MENU71 = New System.Windows.Forms.MenuItem()
        Me.MENU72 = New System.Windows.Forms.MenuItem()
        Me.MENU73 = New System.Windows.Forms.MenuItem()
        Me.MENU9 = New System.Windows.Forms.MenuItem()
        Me.Menu91 = New System.Windows.Forms.MenuItem()
        Me.Menu93 = New System.Windows.Forms.MenuItem()
        Me.MENU94 = New System.Windows.Forms.MenuItem()
        Me.MENU74 = New System.Windows.Forms.MenuItem()
        Me.ken01 = New System.Windows.Forms.ToolStripButton()
        Me.ken02 = New System.Windows.Forms.ToolStripButton()
        Me.ken03 = New System.Windows.Forms.ToolStripButton()
        Me.ken04 = New System.Windows.Forms.ToolStripButton()
        Me.ken05 = New System.Windows.Forms.ToolStripButton()
        Me.ken06 = New System.Windows.Forms.ToolStripButton()
        Me.ken07 = New System.Windows.Forms.ToolStripButton()
        Me.ken08 = New System.Windows.Forms.ToolStripButton()
        Me.ken09 = New System.Windows.Forms.ToolStripButton()
        Me.kai01 = New System.Windows.Forms.ToolStripButton()
        Me.opt01 = New System.Windows.Forms.ToolStripButton()
        Me.HE = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MENU1, Me.MENU4, Me.MENU5, Me.MENU6, Me.MENU7, Me.MENU9})
        '
        'MENU1
        '
        Me.MENU1.Index = 0
        Me.MENU1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MENU11, Me.MENU12, Me.MENU13, Me.MENU14, Me.MENU15, Me.MENU16, Me.Menu17, Me.Menu18, Me.Menu19, Me.Menu1a})
        Me.MENU1.MergeType = System.Windows.Forms.MenuMerge.Remove
        Me.MENU1.Text = "選択(&C)"
        '
        'MENU11
        '
        Me.MENU11.Index = 0
        Me.MENU11.MergeType = System.Windows.Forms.MenuMerge.Remove
        Me.MENU11.Shortcut = System.Windows.Forms.Shortcut.F1
        Me.MENU11.Text = "M1"
        '
        'MENU12
        '
        Me.MENU12.Index = 1
        Me.MENU12.MergeType = System.Windows.Forms.MenuMerge.Remove
        Me.MENU12.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.MENU12.Text = "M2"
        '
        'MENU13
        '
        Me.MENU13.Index = 2
        Me.MENU13.MergeType = System.Windows.Forms.MenuMerge.Remove
        Me.MENU13.Shortcut = System.Windows.Forms.Shortcut.F3
        Me.MENU13.Text = "M3"
        '
        'MENU14
        '
        Me.MENU14.Index = 3
        Me.MENU14.MergeType = System.Windows.Forms.MenuMerge.Remove
        Me.MENU14.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.MENU14.Text = "M4"
        '
        'MENU15
        '
        Me.MENU15.Index = 4
        Me.MENU15.MergeType = System.Windows.Forms.MenuMerge.Remove
        Me.MENU15.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.MENU15.Text = "M5"
        '
        'MENU16
        '
        Me.MENU16.Index = 5
        Me.MENU16.MergeType = System.Windows.Forms.MenuMerge.Remove
        Me.MENU16.Shortcut = System.Windows.Forms.Shortcut.F6
        Me.MENU16.Text = "M6"
        '
        'Menu17
        '
        Me.Menu17.Index = 6
        Me.Menu17.MergeType = System.Windows.Forms.MenuMerge.Remove
        Me.Menu17.Shortcut = System.Windows.Forms.Shortcut.F7
        Me.Menu17.Text = "M7"
        '
        'Menu18
        '
        Me.Menu18.Index = 7
        Me.Menu18.MergeType = System.Windows.Forms.MenuMerge.Remove
        Me.Menu18.Shortcut = System.Windows.Forms.Shortcut.F8
        Me.Menu18.Text = "M8"
        '
        'Menu19
        '
        Me.Menu19.Index = 8
        Me.Menu19.MergeType = System.Windows.Forms.MenuMerge.Remove
        Me.Menu19.Shortcut = System.Windows.Forms.Shortcut.F9
        Me.Menu19.Text = "M9"
        '
        'Menu1a
        '
        Me.Menu1a.Index = 9
        Me.Menu1a.MergeType = System.Windows.Forms.MenuMerge.Remove
        Me.Menu1a.Shortcut = System.Windows.Forms.Shortcut.F10
        Me.Menu1a.Text = "M10"
        '
        'MENU4
        '
        Me.MENU4.Index = 1
        Me.MENU4.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MENU41, Me.MENU42, Me.MENU43, Me.MENU44, Me.MENU45, Me.MENU46, Me.MENU47, Me.MENU49, Me.MENU4A})
        Me.MENU4.MergeType = System.Windows.Forms.MenuMerge.Remove
        Me.MENU4.Text = "検索(&F)"
        '
        'MENU41
        '
        Me.MENU41.Index = 0
        Me.MENU41.MergeType = System.Windows.Forms.MenuMerge.Remove
        Me.MENU41.Text = "検索(&E)"
        '
        'MENU42
        '
        Me.MENU42.Index = 1
        Me.MENU42.MergeType = System.Windows.Forms.MenuMerge.Remove
        Me.MENU42.Text = "AI検索(&A)"
        '
        'MENU43
        '
        Me.MENU43.Index = 2
        Me.MENU43.MergeType = System.Windows.Forms.MenuMerge.Remove
        Me.MENU43.Text = "ﾌｧｼﾞｨｰ検索(&F)"
        '
        'MENU44
        '
        Me.MENU44.Index = 3
        Me.MENU44.MergeType = System.Windows.Forms.MenuMerge.Remove
        Me.MENU44.Text = "-"
        '
        'MENU45
        '
        Me.MENU45.Index = 4
        Me.MENU45.MergeType = System.Windows.Forms.MenuMerge.Remove
        Me.MENU45.Text = "図示検索(&G)"
        '
        'MENU46
        '
        Me.MENU46.Index = 5
        Me.MENU46.MergeType = System.Windows.Forms.MenuMerge.Remove
        Me.MENU46.Text = "AI図示検索(&I)"
        '
        'MENU47
        '
        Me.MENU47.Index = 6
        Me.MENU47.MergeType = System.Windows.Forms.MenuMerge.Remove
        Me.MENU47.Text = "ﾌｧｼﾞｲｰ図示検索(&H)"
        '
        'MENU49
        '
        Me.MENU49.Index = 7
        Me.MENU49.MergeType = System.Windows.Forms.MenuMerge.Remove
        Me.MENU49.Text = "-"
        '
        'MENU4A
        '
        Me.MENU4A.Index = 8
        Me.MENU4A.MergeType = System.Windows.Forms.MenuMerge.Remove
        Me.MENU4A.Text = "検索条件解除(&U)"
        '
        'MENU5
        '
        Me.MENU5.Index = 2
        Me.MENU5.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MENU51, Me.MENU52, Me.MENU53, Me.MENU54})
        Me.MENU5.MergeType = System.Windows.Forms.MenuMerge.Remove
        Me.MENU5.Text = "科･名検索(&N)"
        '
        'MENU51
        '
        Me.MENU51.Index = 0
        Me.MENU51.MergeType = System.Windows.Forms.MenuMerge.Remove
        Me.MENU51.Text = "科名検索(&K)"
        '
        'MENU52
        '
        Me.MENU52.Index = 1
        Me.MENU52.MergeType = System.Windows.Forms.MenuMerge.Remove
        Me.MENU52.Text = "-"
        '
        'MENU53
        '
        Me.MENU53.Index = 2
        Me.MENU53.MergeType = System.Windows.Forms.MenuMerge.Remove
        Me.MENU53.Text = "登録生物名ﾘｽﾄ検索(&A)"
        '
        'MENU54
        '
        Me.MENU54.Index = 3
        Me.MENU54.MergeType = System.Windows.Forms.MenuMerge.Remove
        Me.MENU54.Text = "生物名検索(&N)"
        '
        'MENU6
        '
        Me.MENU6.Index = 3
        Me.MENU6.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MENU61, Me.MENU62, Me.MENU65, Me.MENU66})
        Me.MENU6.MergeType = System.Windows.Forms.MenuMerge.Remove
        Me.MENU6.Text = "ｼｽﾃﾑ(&S)"
        '
        'MENU61
        '
        Me.MENU61.Index = 0
        Me.MENU61.MergeType = System.Windows.Forms.MenuMerge.Remove
        Me.MENU61.Text = "登録生物一覧(&A)"
        '
        'MENU62
        '
        Me.MENU62.Index = 1
        Me.MENU62.MergeType = System.Windows.Forms.MenuMerge.Remove
        Me.MENU62.Text = "検索条件解除(&U)"
        '
        'MENU65
        '
        Me.MENU65.Index = 2
        Me.MENU65.MergeType = System.Windows.Forms.MenuMerge.Remove
        Me.MENU65.Text = "-"
        '
        'MENU66
        '
        Me.MENU66.Index = 3
        Me.MENU66.MergeType = System.Windows.Forms.MenuMerge.Remove
        Me.MENU66.Shortcut = System.Windows.Forms.Shortcut.CtrlX
        Me.MENU66.Text = "ｼｽﾃﾑ終了(&X)"
        '
        'MENU7
        '
        Me.MENU7.Index = 4
        Me.MENU7.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MENU71, Me.MENU72, Me.MENU73})
        Me.MENU7.MergeType = System.Windows.Forms.MenuMerge.Remove
        Me.MENU7.Text = "ｵﾌﾟｼｮﾝ(&O)"
        '
        'MENU71
        '
        Me.MENU71.Index = 0
        Me.MENU71.MergeType = System.Windows.Forms.MenuMerge.Remove
        Me.MENU71.Text = "ﾃﾞｰﾀﾌｧｲﾙ選択(&D)"
        '
        'MENU72
        '
        Me.MENU72.Index = 1
        Me.MENU72.MergeType = System.Windows.Forms.MenuMerge.Remove
        Me.MENU72.Text = "画像データ閲覧(&G)"
        '
        'MENU73
        '
        Me.MENU73.Checked = True
        Me.MENU73.Index = 2
        Me.MENU73.MergeType = System.Windows.Forms.MenuMerge.Remove
        Me.MENU73.Text = "ﾂｰﾙﾊﾞｰの表示(&V)"
        '
        'MENU9
        '
        Me.MENU9.Index = 5
        Me.MENU9.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Menu91, Me.Menu93, Me.MENU94})
        Me.MENU9.MergeType = System.Windows.Forms.MenuMerge.Remove
        Me.MENU9.Text = "ﾍﾙﾌﾟ(&H)"
        '
        'Menu91
        '
        Me.Menu91.Index = 0
        Me.Menu91.MergeType = System.Windows.Forms.MenuMerge.Remove
        Me.Menu91.Text = "目次(&C)"
        '
        'Menu93
        '
        Me.Menu93.Index = 1
        Me.Menu93.MergeType = System.Windows.Forms.MenuMerge.Remove
        Me.Menu93.Text = "-"
        '
        'MENU94
        '
        Me.MENU94.Index = 2
        Me.MENU94.MergeType = System.Windows.Forms.MenuMerge.Remove
        Me.MENU94.Text = "ﾊﾞｰｼﾞｮﾝ情報(&A)"
        '
        'MENU74
        '
        Me.MENU74.Index = -1
        Me.MENU74.Text = ""
        '
        'ken01
        '
        Me.ken01.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ken01.Image = CType(resources.GetObject("ken01.Image"), System.Drawing.Image)
        Me.ken01.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ken01.Name = "ken01"
        Me.ken01.Size = New System.Drawing.Size(24, 24)
        Me.ken01.Tag = "ken01"
        Me.ken01.Text = "検索"
        '
        'ken02
        '
        Me.ken02.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ken02.Image = CType(resources.GetObject("ken02.Image"), System.Drawing.Image)
        Me.ken02.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ken02.Name = "ken02"
        Me.ken02.Size = New System.Drawing.Size(24, 24)
        Me.ken02.Tag = "ken02"
        Me.ken02.Text = "AI検索"
        '
        'ken03
        '
        Me.ken03.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ken03.Image = CType(resources.GetObject("ken03.Image"), System.Drawing.Image)
        Me.ken03.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ken03.Name = "ken03"
        Me.ken03.Size = New System.Drawing.Size(24, 24)
        Me.ken03.Tag = "ken03"
        Me.ken03.Text = "ファジィー検索"
        '
        'ken04
        '
        Me.ken04.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ken04.Image = CType(resources.GetObject("ken04.Image"), System.Drawing.Image)
        Me.ken04.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ken04.Name = "ken04"
        Me.ken04.Size = New System.Drawing.Size(24, 24)
        Me.ken04.Tag = "ken04"
        Me.ken04.Text = "図示検索"
        '
        'ken05
        '
        Me.ken05.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ken05.Image = CType(resources.GetObject("ken05.Image"), System.Drawing.Image)
        Me.ken05.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ken05.Name = "ken05"
        Me.ken05.Size = New System.Drawing.Size(24, 24)
        Me.ken05.Tag = "ken05"
        Me.ken05.Text = "AI図示検索"
        '
        'ken06
        '
        Me.ken06.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ken06.Image = CType(resources.GetObject("ken06.Image"), System.Drawing.Image)
        Me.ken06.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ken06.Name = "ken06"
        Me.ken06.Size = New System.Drawing.Size(24, 24)
        Me.ken06.Tag = "ken06"
        Me.ken06.Text = "ファジィー図示検索"
        '
        'ken07
        '
        Me.ken07.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ken07.Image = CType(resources.GetObject("ken07.Image"), System.Drawing.Image)
        Me.ken07.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ken07.Name = "ken07"
        Me.ken07.Size = New System.Drawing.Size(24, 24)
        Me.ken07.Tag = "ken07"
        Me.ken07.Text = "科名検索"
        '
        'ken08
        '
        Me.ken08.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ken08.Image = CType(resources.GetObject("ken08.Image"), System.Drawing.Image)
        Me.ken08.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ken08.Name = "ken08"
        Me.ken08.Size = New System.Drawing.Size(24, 24)
        Me.ken08.Tag = "ken08"
        Me.ken08.Text = "リスト検索"
        '
        'ken09
        '
        Me.ken09.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ken09.Image = CType(resources.GetObject("ken09.Image"), System.Drawing.Image)
        Me.ken09.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ken09.Name = "ken09"
        Me.ken09.Size = New System.Drawing.Size(24, 24)
        Me.ken09.Tag = "ken09"
        Me.ken09.Text = "生物名図示検索"
        Me.ken09.ToolTipText = "生物名検索"
        '
        'kai01
        '
        Me.kai01.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.kai01.Image = CType(resources.GetObject("kai01.Image"), System.Drawing.Image)
        Me.kai01.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.kai01.Name = "kai01"
        Me.kai01.Size = New System.Drawing.Size(24, 24)
        Me.kai01.Tag = "kai01"
        Me.kai01.Text = "検索条件解除"
        '
        'opt01
        '
        Me.opt01.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.opt01.Image = CType(resources.GetObject("opt01.Image"), System.Drawing.Image)
        Me.opt01.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.opt01.Name = "opt01"
        Me.opt01.Size = New System.Drawing.Size(24, 24)
        Me.opt01.Tag = "opt01"
        Me.opt01.Text = "画像データ閲覧"
        '
        'HE
        '
        Me.HE.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HE.Image = CType(resources.GetObject("HE.Image"), System.Drawing.Image)
        Me.HE.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.HE.Name = "HE"
        Me.HE.Size = New System.Drawing.Size(24, 24)
        Me.HE.Tag = "HE"
        Me.HE.Text = "ヘルプ"
        Me.HE.ToolTipText = "ヘルプ"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ken01, Me.ken02, Me.ken03, Me.ToolStripButton1, Me.ken04, Me.ken05, Me.ken06, Me.ToolStripButton2, Me.ken07, Me.ken08, Me.ken09, Me.ToolStripButton3, Me.kai01, Me.opt01, Me.ToolStripButton4, Me.HE})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(694, 27)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Tag = "画像データ一覧"
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 24)
        Me.ToolStripButton1.Tag = "a"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 24)
        Me.ToolStripButton2.Tag = "a"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(23, 24)
        Me.ToolStripButton3.Tag = "a"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(23, 24)
        Me.ToolStripButton4.Tag = "a"
        '
        'MDIForm1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.ClientSize = New System.Drawing.Size(694, 28)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Location = New System.Drawing.Point(4, 30)
        Me.Menu = Me.MainMenu1
        Me.Name = "MDIForm1"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "グラフィック検索システム"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
