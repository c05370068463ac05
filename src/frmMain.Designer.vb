Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ファイルFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem新規作成 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem開く = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem保存 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem名前を付けて保存 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemイベントログ取得 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem印刷 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem印刷プレビュー = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemプリンター設定 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem使用時間ファイル出力 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem最近使ったファイル = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemFileHistory1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemFileHistory2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemFileHistory3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemFileHistory4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemFileHistory5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemFileHistory6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemFileHistory7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemFileHistory8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemFileHistory9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemFileHistory10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemFileHistoryクリア = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem終了 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ツールTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemイベントビューアーを開く = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemオプション = New System.Windows.Forms.ToolStripMenuItem()
        Me.ヘルプHToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemReadme = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem注意事項 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemWebサイト = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemダウンロードサイト = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem更新プログラムの確認 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemバージョン情報 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton新規作成 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton開く = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton保存 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonイベントログ取得 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton印刷 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton印刷プレビュー = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonオプション = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonReadme = New System.Windows.Forms.ToolStripButton()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.cmbMonth = New System.Windows.Forms.ComboBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPageLog = New System.Windows.Forms.TabPage()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.TabPageStEd = New System.Windows.Forms.TabPage()
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PanelGraph = New System.Windows.Forms.Panel()
        Me.txtBiko30 = New System.Windows.Forms.TextBox()
        Me.txtDay30 = New System.Windows.Forms.TextBox()
        Me.txtBiko20 = New System.Windows.Forms.TextBox()
        Me.txtDay20 = New System.Windows.Forms.TextBox()
        Me.txtBiko10 = New System.Windows.Forms.TextBox()
        Me.txtDay10 = New System.Windows.Forms.TextBox()
        Me.txtBiko29 = New System.Windows.Forms.TextBox()
        Me.txtDay29 = New System.Windows.Forms.TextBox()
        Me.txtBiko19 = New System.Windows.Forms.TextBox()
        Me.txtDay19 = New System.Windows.Forms.TextBox()
        Me.txtBiko9 = New System.Windows.Forms.TextBox()
        Me.txtDay9 = New System.Windows.Forms.TextBox()
        Me.txtBiko28 = New System.Windows.Forms.TextBox()
        Me.txtDay28 = New System.Windows.Forms.TextBox()
        Me.txtBiko18 = New System.Windows.Forms.TextBox()
        Me.txtDay18 = New System.Windows.Forms.TextBox()
        Me.txtBiko8 = New System.Windows.Forms.TextBox()
        Me.txtDay8 = New System.Windows.Forms.TextBox()
        Me.txtBiko27 = New System.Windows.Forms.TextBox()
        Me.txtDay27 = New System.Windows.Forms.TextBox()
        Me.txtBiko17 = New System.Windows.Forms.TextBox()
        Me.txtDay17 = New System.Windows.Forms.TextBox()
        Me.txtBiko7 = New System.Windows.Forms.TextBox()
        Me.txtDay7 = New System.Windows.Forms.TextBox()
        Me.txtBiko26 = New System.Windows.Forms.TextBox()
        Me.txtDay26 = New System.Windows.Forms.TextBox()
        Me.txtBiko16 = New System.Windows.Forms.TextBox()
        Me.txtDay16 = New System.Windows.Forms.TextBox()
        Me.txtBiko6 = New System.Windows.Forms.TextBox()
        Me.txtBiko25 = New System.Windows.Forms.TextBox()
        Me.txtDay6 = New System.Windows.Forms.TextBox()
        Me.txtDay25 = New System.Windows.Forms.TextBox()
        Me.txtBiko15 = New System.Windows.Forms.TextBox()
        Me.txtDay15 = New System.Windows.Forms.TextBox()
        Me.txtBiko5 = New System.Windows.Forms.TextBox()
        Me.txtBiko24 = New System.Windows.Forms.TextBox()
        Me.txtDay5 = New System.Windows.Forms.TextBox()
        Me.txtDay24 = New System.Windows.Forms.TextBox()
        Me.txtBiko14 = New System.Windows.Forms.TextBox()
        Me.txtDay14 = New System.Windows.Forms.TextBox()
        Me.txtBiko4 = New System.Windows.Forms.TextBox()
        Me.txtBiko23 = New System.Windows.Forms.TextBox()
        Me.txtDay4 = New System.Windows.Forms.TextBox()
        Me.txtDay23 = New System.Windows.Forms.TextBox()
        Me.txtBiko13 = New System.Windows.Forms.TextBox()
        Me.txtDay13 = New System.Windows.Forms.TextBox()
        Me.txtBiko3 = New System.Windows.Forms.TextBox()
        Me.txtBiko22 = New System.Windows.Forms.TextBox()
        Me.txtDay3 = New System.Windows.Forms.TextBox()
        Me.txtDay22 = New System.Windows.Forms.TextBox()
        Me.txtBiko12 = New System.Windows.Forms.TextBox()
        Me.txtDay12 = New System.Windows.Forms.TextBox()
        Me.txtBiko2 = New System.Windows.Forms.TextBox()
        Me.txtBiko21 = New System.Windows.Forms.TextBox()
        Me.txtDay2 = New System.Windows.Forms.TextBox()
        Me.txtDay21 = New System.Windows.Forms.TextBox()
        Me.txtBiko11 = New System.Windows.Forms.TextBox()
        Me.txtDay11 = New System.Windows.Forms.TextBox()
        Me.txtBiko1 = New System.Windows.Forms.TextBox()
        Me.txtDay1 = New System.Windows.Forms.TextBox()
        Me.txtTime30 = New System.Windows.Forms.TextBox()
        Me.txtTime25 = New System.Windows.Forms.TextBox()
        Me.txtTime20 = New System.Windows.Forms.TextBox()
        Me.txtTime15 = New System.Windows.Forms.TextBox()
        Me.txtTime7 = New System.Windows.Forms.TextBox()
        Me.txtTime26 = New System.Windows.Forms.TextBox()
        Me.txtTime21 = New System.Windows.Forms.TextBox()
        Me.txtTime28 = New System.Windows.Forms.TextBox()
        Me.txtTime16 = New System.Windows.Forms.TextBox()
        Me.txtTime23 = New System.Windows.Forms.TextBox()
        Me.txtTime11 = New System.Windows.Forms.TextBox()
        Me.txtTime18 = New System.Windows.Forms.TextBox()
        Me.txtTime3 = New System.Windows.Forms.TextBox()
        Me.txtTime13 = New System.Windows.Forms.TextBox()
        Me.txtTime29 = New System.Windows.Forms.TextBox()
        Me.txtTime5 = New System.Windows.Forms.TextBox()
        Me.txtTime24 = New System.Windows.Forms.TextBox()
        Me.txtTime9 = New System.Windows.Forms.TextBox()
        Me.txtTime19 = New System.Windows.Forms.TextBox()
        Me.txtTime1 = New System.Windows.Forms.TextBox()
        Me.txtTime14 = New System.Windows.Forms.TextBox()
        Me.txtTime27 = New System.Windows.Forms.TextBox()
        Me.txtTime6 = New System.Windows.Forms.TextBox()
        Me.txtTime22 = New System.Windows.Forms.TextBox()
        Me.txtTime10 = New System.Windows.Forms.TextBox()
        Me.txtTime17 = New System.Windows.Forms.TextBox()
        Me.txtTime2 = New System.Windows.Forms.TextBox()
        Me.txtTime12 = New System.Windows.Forms.TextBox()
        Me.txtTime4 = New System.Windows.Forms.TextBox()
        Me.txtTime8 = New System.Windows.Forms.TextBox()
        Me.txtTime0 = New System.Windows.Forms.TextBox()
        Me.txtBiko0 = New System.Windows.Forms.TextBox()
        Me.txtDay0 = New System.Windows.Forms.TextBox()
        Me.pBox1 = New System.Windows.Forms.PictureBox()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPageLog.SuspendLayout()
        Me.TabPageStEd.SuspendLayout()
        Me.PanelGraph.SuspendLayout()
        CType(Me.pBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ファイルFToolStripMenuItem, Me.ツールTToolStripMenuItem, Me.ヘルプHToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1108, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ファイルFToolStripMenuItem
        '
        Me.ファイルFToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem新規作成, Me.MenuItem開く, Me.MenuItem保存, Me.MenuItem名前を付けて保存, Me.ToolStripSeparator1, Me.MenuItemイベントログ取得, Me.ToolStripSeparator9, Me.MenuItem印刷, Me.MenuItem印刷プレビュー, Me.MenuItemプリンター設定, Me.ToolStripSeparator2, Me.MenuItem使用時間ファイル出力, Me.ToolStripSeparator12, Me.MenuItem最近使ったファイル, Me.ToolStripSeparator3, Me.MenuItem終了})
        Me.ファイルFToolStripMenuItem.Name = "ファイルFToolStripMenuItem"
        Me.ファイルFToolStripMenuItem.Size = New System.Drawing.Size(67, 20)
        Me.ファイルFToolStripMenuItem.Text = "ファイル(&F)"
        '
        'MenuItem新規作成
        '
        Me.MenuItem新規作成.Image = CType(resources.GetObject("MenuItem新規作成.Image"), System.Drawing.Image)
        Me.MenuItem新規作成.Name = "MenuItem新規作成"
        Me.MenuItem新規作成.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.MenuItem新規作成.Size = New System.Drawing.Size(257, 22)
        Me.MenuItem新規作成.Text = "新規作成(&N)"
        '
        'MenuItem開く
        '
        Me.MenuItem開く.Image = CType(resources.GetObject("MenuItem開く.Image"), System.Drawing.Image)
        Me.MenuItem開く.Name = "MenuItem開く"
        Me.MenuItem開く.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.MenuItem開く.Size = New System.Drawing.Size(257, 22)
        Me.MenuItem開く.Text = "開く(&O)..."
        '
        'MenuItem保存
        '
        Me.MenuItem保存.Image = CType(resources.GetObject("MenuItem保存.Image"), System.Drawing.Image)
        Me.MenuItem保存.Name = "MenuItem保存"
        Me.MenuItem保存.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.MenuItem保存.Size = New System.Drawing.Size(257, 22)
        Me.MenuItem保存.Text = "保存(&S)"
        '
        'MenuItem名前を付けて保存
        '
        Me.MenuItem名前を付けて保存.Image = CType(resources.GetObject("MenuItem名前を付けて保存.Image"), System.Drawing.Image)
        Me.MenuItem名前を付けて保存.Name = "MenuItem名前を付けて保存"
        Me.MenuItem名前を付けて保存.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.MenuItem名前を付けて保存.Size = New System.Drawing.Size(257, 22)
        Me.MenuItem名前を付けて保存.Text = "名前を付けて保存(&A)..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(254, 6)
        '
        'MenuItemイベントログ取得
        '
        Me.MenuItemイベントログ取得.Image = CType(resources.GetObject("MenuItemイベントログ取得.Image"), System.Drawing.Image)
        Me.MenuItemイベントログ取得.Name = "MenuItemイベントログ取得"
        Me.MenuItemイベントログ取得.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.MenuItemイベントログ取得.Size = New System.Drawing.Size(257, 22)
        Me.MenuItemイベントログ取得.Text = "イベントログ取得(&L)"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(254, 6)
        '
        'MenuItem印刷
        '
        Me.MenuItem印刷.Image = CType(resources.GetObject("MenuItem印刷.Image"), System.Drawing.Image)
        Me.MenuItem印刷.Name = "MenuItem印刷"
        Me.MenuItem印刷.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.MenuItem印刷.Size = New System.Drawing.Size(257, 22)
        Me.MenuItem印刷.Text = "印刷(&P)..."
        '
        'MenuItem印刷プレビュー
        '
        Me.MenuItem印刷プレビュー.Image = CType(resources.GetObject("MenuItem印刷プレビュー.Image"), System.Drawing.Image)
        Me.MenuItem印刷プレビュー.Name = "MenuItem印刷プレビュー"
        Me.MenuItem印刷プレビュー.Size = New System.Drawing.Size(257, 22)
        Me.MenuItem印刷プレビュー.Text = "印刷プレビュー(&V)..."
        '
        'MenuItemプリンター設定
        '
        Me.MenuItemプリンター設定.Name = "MenuItemプリンター設定"
        Me.MenuItemプリンター設定.Size = New System.Drawing.Size(257, 22)
        Me.MenuItemプリンター設定.Text = "プリンター設定(&I)..."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(254, 6)
        '
        'MenuItem使用時間ファイル出力
        '
        Me.MenuItem使用時間ファイル出力.Name = "MenuItem使用時間ファイル出力"
        Me.MenuItem使用時間ファイル出力.Size = New System.Drawing.Size(257, 22)
        Me.MenuItem使用時間ファイル出力.Text = "使用時間ファイル出力(&T)..."
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(254, 6)
        '
        'MenuItem最近使ったファイル
        '
        Me.MenuItem最近使ったファイル.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItemFileHistory1, Me.MenuItemFileHistory2, Me.MenuItemFileHistory3, Me.MenuItemFileHistory4, Me.MenuItemFileHistory5, Me.MenuItemFileHistory6, Me.MenuItemFileHistory7, Me.MenuItemFileHistory8, Me.MenuItemFileHistory9, Me.MenuItemFileHistory10, Me.ToolStripSeparator5, Me.MenuItemFileHistoryクリア})
        Me.MenuItem最近使ったファイル.Name = "MenuItem最近使ったファイル"
        Me.MenuItem最近使ったファイル.Size = New System.Drawing.Size(257, 22)
        Me.MenuItem最近使ったファイル.Text = "最近使ったファイル(&H)"
        '
        'MenuItemFileHistory1
        '
        Me.MenuItemFileHistory1.Name = "MenuItemFileHistory1"
        Me.MenuItemFileHistory1.Size = New System.Drawing.Size(142, 22)
        Me.MenuItemFileHistory1.Text = "FileHistory1"
        '
        'MenuItemFileHistory2
        '
        Me.MenuItemFileHistory2.Name = "MenuItemFileHistory2"
        Me.MenuItemFileHistory2.Size = New System.Drawing.Size(142, 22)
        Me.MenuItemFileHistory2.Text = "FileHistory2"
        '
        'MenuItemFileHistory3
        '
        Me.MenuItemFileHistory3.Name = "MenuItemFileHistory3"
        Me.MenuItemFileHistory3.Size = New System.Drawing.Size(142, 22)
        Me.MenuItemFileHistory3.Text = "FileHistory3"
        '
        'MenuItemFileHistory4
        '
        Me.MenuItemFileHistory4.Name = "MenuItemFileHistory4"
        Me.MenuItemFileHistory4.Size = New System.Drawing.Size(142, 22)
        Me.MenuItemFileHistory4.Text = "FileHistory4"
        '
        'MenuItemFileHistory5
        '
        Me.MenuItemFileHistory5.Name = "MenuItemFileHistory5"
        Me.MenuItemFileHistory5.Size = New System.Drawing.Size(142, 22)
        Me.MenuItemFileHistory5.Text = "FileHistory5"
        '
        'MenuItemFileHistory6
        '
        Me.MenuItemFileHistory6.Name = "MenuItemFileHistory6"
        Me.MenuItemFileHistory6.Size = New System.Drawing.Size(142, 22)
        Me.MenuItemFileHistory6.Text = "FileHistory6"
        '
        'MenuItemFileHistory7
        '
        Me.MenuItemFileHistory7.Name = "MenuItemFileHistory7"
        Me.MenuItemFileHistory7.Size = New System.Drawing.Size(142, 22)
        Me.MenuItemFileHistory7.Text = "FileHistory7"
        '
        'MenuItemFileHistory8
        '
        Me.MenuItemFileHistory8.Name = "MenuItemFileHistory8"
        Me.MenuItemFileHistory8.Size = New System.Drawing.Size(142, 22)
        Me.MenuItemFileHistory8.Text = "FileHistory8"
        '
        'MenuItemFileHistory9
        '
        Me.MenuItemFileHistory9.Name = "MenuItemFileHistory9"
        Me.MenuItemFileHistory9.Size = New System.Drawing.Size(142, 22)
        Me.MenuItemFileHistory9.Text = "FileHistory9"
        '
        'MenuItemFileHistory10
        '
        Me.MenuItemFileHistory10.Name = "MenuItemFileHistory10"
        Me.MenuItemFileHistory10.Size = New System.Drawing.Size(142, 22)
        Me.MenuItemFileHistory10.Text = "FileHistory10"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(139, 6)
        '
        'MenuItemFileHistoryクリア
        '
        Me.MenuItemFileHistoryクリア.Name = "MenuItemFileHistoryクリア"
        Me.MenuItemFileHistoryクリア.Size = New System.Drawing.Size(142, 22)
        Me.MenuItemFileHistoryクリア.Text = "クリア(&C)..."
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(254, 6)
        '
        'MenuItem終了
        '
        Me.MenuItem終了.Name = "MenuItem終了"
        Me.MenuItem終了.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.MenuItem終了.Size = New System.Drawing.Size(257, 22)
        Me.MenuItem終了.Text = "終了(&X)"
        '
        'ツールTToolStripMenuItem
        '
        Me.ツールTToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItemイベントビューアーを開く, Me.ToolStripSeparator10, Me.MenuItemオプション})
        Me.ツールTToolStripMenuItem.Name = "ツールTToolStripMenuItem"
        Me.ツールTToolStripMenuItem.Size = New System.Drawing.Size(60, 20)
        Me.ツールTToolStripMenuItem.Text = "ツール(&T)"
        '
        'MenuItemイベントビューアーを開く
        '
        Me.MenuItemイベントビューアーを開く.Name = "MenuItemイベントビューアーを開く"
        Me.MenuItemイベントビューアーを開く.Size = New System.Drawing.Size(193, 22)
        Me.MenuItemイベントビューアーを開く.Text = "イベントビューアーを開く(&V)"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(190, 6)
        '
        'MenuItemオプション
        '
        Me.MenuItemオプション.Image = CType(resources.GetObject("MenuItemオプション.Image"), System.Drawing.Image)
        Me.MenuItemオプション.Name = "MenuItemオプション"
        Me.MenuItemオプション.Size = New System.Drawing.Size(193, 22)
        Me.MenuItemオプション.Text = "オプション(&O)..."
        '
        'ヘルプHToolStripMenuItem
        '
        Me.ヘルプHToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItemReadme, Me.MenuItem注意事項, Me.ToolStripSeparator4, Me.MenuItemWebサイト, Me.MenuItemダウンロードサイト, Me.MenuItem更新プログラムの確認, Me.ToolStripSeparator8, Me.MenuItemバージョン情報})
        Me.ヘルプHToolStripMenuItem.Name = "ヘルプHToolStripMenuItem"
        Me.ヘルプHToolStripMenuItem.Size = New System.Drawing.Size(65, 20)
        Me.ヘルプHToolStripMenuItem.Text = "ヘルプ(&H)"
        '
        'MenuItemReadme
        '
        Me.MenuItemReadme.Image = CType(resources.GetObject("MenuItemReadme.Image"), System.Drawing.Image)
        Me.MenuItemReadme.Name = "MenuItemReadme"
        Me.MenuItemReadme.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.MenuItemReadme.Size = New System.Drawing.Size(201, 22)
        Me.MenuItemReadme.Text = "Readme.txt(&R)"
        '
        'MenuItem注意事項
        '
        Me.MenuItem注意事項.Image = CType(resources.GetObject("MenuItem注意事項.Image"), System.Drawing.Image)
        Me.MenuItem注意事項.Name = "MenuItem注意事項"
        Me.MenuItem注意事項.Size = New System.Drawing.Size(201, 22)
        Me.MenuItem注意事項.Text = "注意事項(&C)..."
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(198, 6)
        '
        'MenuItemWebサイト
        '
        Me.MenuItemWebサイト.Name = "MenuItemWebサイト"
        Me.MenuItemWebサイト.Size = New System.Drawing.Size(201, 22)
        Me.MenuItemWebサイト.Text = "Webサイト(&W)"
        '
        'MenuItemダウンロードサイト
        '
        Me.MenuItemダウンロードサイト.Name = "MenuItemダウンロードサイト"
        Me.MenuItemダウンロードサイト.Size = New System.Drawing.Size(201, 22)
        Me.MenuItemダウンロードサイト.Text = "ダウンロードサイト(&D)"
        '
        'MenuItem更新プログラムの確認
        '
        Me.MenuItem更新プログラムの確認.Name = "MenuItem更新プログラムの確認"
        Me.MenuItem更新プログラムの確認.Size = New System.Drawing.Size(201, 22)
        Me.MenuItem更新プログラムの確認.Text = "更新プログラムの確認(&U)..."
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(198, 6)
        '
        'MenuItemバージョン情報
        '
        Me.MenuItemバージョン情報.Name = "MenuItemバージョン情報"
        Me.MenuItemバージョン情報.Size = New System.Drawing.Size(201, 22)
        Me.MenuItemバージョン情報.Text = "PCLog について(&A)..."
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton新規作成, Me.ToolStripButton開く, Me.ToolStripButton保存, Me.ToolStripSeparator6, Me.ToolStripButtonイベントログ取得, Me.ToolStripSeparator11, Me.ToolStripButton印刷, Me.ToolStripButton印刷プレビュー, Me.ToolStripSeparator7, Me.ToolStripButtonオプション, Me.ToolStripSeparator13, Me.ToolStripButtonReadme})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1108, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton新規作成
        '
        Me.ToolStripButton新規作成.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton新規作成.Image = CType(resources.GetObject("ToolStripButton新規作成.Image"), System.Drawing.Image)
        Me.ToolStripButton新規作成.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton新規作成.Name = "ToolStripButton新規作成"
        Me.ToolStripButton新規作成.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton新規作成.Text = "新規作成"
        '
        'ToolStripButton開く
        '
        Me.ToolStripButton開く.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton開く.Image = CType(resources.GetObject("ToolStripButton開く.Image"), System.Drawing.Image)
        Me.ToolStripButton開く.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton開く.Name = "ToolStripButton開く"
        Me.ToolStripButton開く.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton開く.Text = "開く"
        '
        'ToolStripButton保存
        '
        Me.ToolStripButton保存.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton保存.Image = CType(resources.GetObject("ToolStripButton保存.Image"), System.Drawing.Image)
        Me.ToolStripButton保存.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton保存.Name = "ToolStripButton保存"
        Me.ToolStripButton保存.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton保存.Text = "保存"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonイベントログ取得
        '
        Me.ToolStripButtonイベントログ取得.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonイベントログ取得.Image = CType(resources.GetObject("ToolStripButtonイベントログ取得.Image"), System.Drawing.Image)
        Me.ToolStripButtonイベントログ取得.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonイベントログ取得.Name = "ToolStripButtonイベントログ取得"
        Me.ToolStripButtonイベントログ取得.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonイベントログ取得.Text = "イベントログ取得"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton印刷
        '
        Me.ToolStripButton印刷.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton印刷.Image = CType(resources.GetObject("ToolStripButton印刷.Image"), System.Drawing.Image)
        Me.ToolStripButton印刷.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton印刷.Name = "ToolStripButton印刷"
        Me.ToolStripButton印刷.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton印刷.Text = "印刷"
        '
        'ToolStripButton印刷プレビュー
        '
        Me.ToolStripButton印刷プレビュー.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton印刷プレビュー.Image = CType(resources.GetObject("ToolStripButton印刷プレビュー.Image"), System.Drawing.Image)
        Me.ToolStripButton印刷プレビュー.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton印刷プレビュー.Name = "ToolStripButton印刷プレビュー"
        Me.ToolStripButton印刷プレビュー.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton印刷プレビュー.Text = "印刷プレビュー"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonオプション
        '
        Me.ToolStripButtonオプション.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonオプション.Image = CType(resources.GetObject("ToolStripButtonオプション.Image"), System.Drawing.Image)
        Me.ToolStripButtonオプション.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonオプション.Name = "ToolStripButtonオプション"
        Me.ToolStripButtonオプション.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonオプション.Text = "オプション"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonReadme
        '
        Me.ToolStripButtonReadme.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonReadme.Image = CType(resources.GetObject("ToolStripButtonReadme.Image"), System.Drawing.Image)
        Me.ToolStripButtonReadme.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonReadme.Name = "ToolStripButtonReadme"
        Me.ToolStripButtonReadme.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonReadme.Text = "Readme.txt"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripProgressBar1, Me.ToolStripStatusLabel3})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 801)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1108, 24)
        Me.StatusStrip1.TabIndex = 5
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(793, 19)
        Me.ToolStripStatusLabel1.Spring = True
        Me.ToolStripStatusLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(200, 18)
        Me.ToolStripProgressBar1.Visible = False
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.AutoSize = False
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(300, 19)
        Me.ToolStripStatusLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbMonth
        '
        Me.cmbMonth.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMonth.FormattingEnabled = True
        Me.cmbMonth.Location = New System.Drawing.Point(404, 58)
        Me.cmbMonth.Name = "cmbMonth"
        Me.cmbMonth.Size = New System.Drawing.Size(100, 20)
        Me.cmbMonth.TabIndex = 3
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPageLog)
        Me.TabControl1.Controls.Add(Me.TabPageStEd)
        Me.TabControl1.Location = New System.Drawing.Point(8, 58)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Padding = New System.Drawing.Point(16, 5)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(390, 734)
        Me.TabControl1.TabIndex = 2
        '
        'TabPageLog
        '
        Me.TabPageLog.BackColor = System.Drawing.SystemColors.Control
        Me.TabPageLog.Controls.Add(Me.ListView1)
        Me.TabPageLog.Location = New System.Drawing.Point(4, 26)
        Me.TabPageLog.Name = "TabPageLog"
        Me.TabPageLog.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageLog.Size = New System.Drawing.Size(382, 704)
        Me.TabPageLog.TabIndex = 0
        Me.TabPageLog.Text = "イベント ログ"
        '
        'ListView1
        '
        Me.ListView1.AllowDrop = True
        Me.ListView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView1.FullRowSelect = True
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(6, 6)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(370, 692)
        Me.ListView1.TabIndex = 0
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'TabPageStEd
        '
        Me.TabPageStEd.BackColor = System.Drawing.SystemColors.Control
        Me.TabPageStEd.Controls.Add(Me.ListView2)
        Me.TabPageStEd.Location = New System.Drawing.Point(4, 26)
        Me.TabPageStEd.Name = "TabPageStEd"
        Me.TabPageStEd.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageStEd.Size = New System.Drawing.Size(382, 704)
        Me.TabPageStEd.TabIndex = 1
        Me.TabPageStEd.Text = "使用時間"
        '
        'ListView2
        '
        Me.ListView2.AllowDrop = True
        Me.ListView2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView2.FullRowSelect = True
        Me.ListView2.HideSelection = False
        Me.ListView2.Location = New System.Drawing.Point(6, 6)
        Me.ListView2.MultiSelect = False
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(370, 692)
        Me.ListView2.TabIndex = 1
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'PrintDocument1
        '
        Me.PrintDocument1.DocumentName = "使用時間グラフ"
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.ShowIcon = False
        Me.PrintPreviewDialog1.Visible = False
        '
        'PanelGraph
        '
        Me.PanelGraph.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelGraph.AutoScroll = True
        Me.PanelGraph.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelGraph.Controls.Add(Me.txtBiko30)
        Me.PanelGraph.Controls.Add(Me.txtDay30)
        Me.PanelGraph.Controls.Add(Me.txtBiko20)
        Me.PanelGraph.Controls.Add(Me.txtDay20)
        Me.PanelGraph.Controls.Add(Me.txtBiko10)
        Me.PanelGraph.Controls.Add(Me.txtDay10)
        Me.PanelGraph.Controls.Add(Me.txtBiko29)
        Me.PanelGraph.Controls.Add(Me.txtDay29)
        Me.PanelGraph.Controls.Add(Me.txtBiko19)
        Me.PanelGraph.Controls.Add(Me.txtDay19)
        Me.PanelGraph.Controls.Add(Me.txtBiko9)
        Me.PanelGraph.Controls.Add(Me.txtDay9)
        Me.PanelGraph.Controls.Add(Me.txtBiko28)
        Me.PanelGraph.Controls.Add(Me.txtDay28)
        Me.PanelGraph.Controls.Add(Me.txtBiko18)
        Me.PanelGraph.Controls.Add(Me.txtDay18)
        Me.PanelGraph.Controls.Add(Me.txtBiko8)
        Me.PanelGraph.Controls.Add(Me.txtDay8)
        Me.PanelGraph.Controls.Add(Me.txtBiko27)
        Me.PanelGraph.Controls.Add(Me.txtDay27)
        Me.PanelGraph.Controls.Add(Me.txtBiko17)
        Me.PanelGraph.Controls.Add(Me.txtDay17)
        Me.PanelGraph.Controls.Add(Me.txtBiko7)
        Me.PanelGraph.Controls.Add(Me.txtDay7)
        Me.PanelGraph.Controls.Add(Me.txtBiko26)
        Me.PanelGraph.Controls.Add(Me.txtDay26)
        Me.PanelGraph.Controls.Add(Me.txtBiko16)
        Me.PanelGraph.Controls.Add(Me.txtDay16)
        Me.PanelGraph.Controls.Add(Me.txtBiko6)
        Me.PanelGraph.Controls.Add(Me.txtBiko25)
        Me.PanelGraph.Controls.Add(Me.txtDay6)
        Me.PanelGraph.Controls.Add(Me.txtDay25)
        Me.PanelGraph.Controls.Add(Me.txtBiko15)
        Me.PanelGraph.Controls.Add(Me.txtDay15)
        Me.PanelGraph.Controls.Add(Me.txtBiko5)
        Me.PanelGraph.Controls.Add(Me.txtBiko24)
        Me.PanelGraph.Controls.Add(Me.txtDay5)
        Me.PanelGraph.Controls.Add(Me.txtDay24)
        Me.PanelGraph.Controls.Add(Me.txtBiko14)
        Me.PanelGraph.Controls.Add(Me.txtDay14)
        Me.PanelGraph.Controls.Add(Me.txtBiko4)
        Me.PanelGraph.Controls.Add(Me.txtBiko23)
        Me.PanelGraph.Controls.Add(Me.txtDay4)
        Me.PanelGraph.Controls.Add(Me.txtDay23)
        Me.PanelGraph.Controls.Add(Me.txtBiko13)
        Me.PanelGraph.Controls.Add(Me.txtDay13)
        Me.PanelGraph.Controls.Add(Me.txtBiko3)
        Me.PanelGraph.Controls.Add(Me.txtBiko22)
        Me.PanelGraph.Controls.Add(Me.txtDay3)
        Me.PanelGraph.Controls.Add(Me.txtDay22)
        Me.PanelGraph.Controls.Add(Me.txtBiko12)
        Me.PanelGraph.Controls.Add(Me.txtDay12)
        Me.PanelGraph.Controls.Add(Me.txtBiko2)
        Me.PanelGraph.Controls.Add(Me.txtBiko21)
        Me.PanelGraph.Controls.Add(Me.txtDay2)
        Me.PanelGraph.Controls.Add(Me.txtDay21)
        Me.PanelGraph.Controls.Add(Me.txtBiko11)
        Me.PanelGraph.Controls.Add(Me.txtDay11)
        Me.PanelGraph.Controls.Add(Me.txtBiko1)
        Me.PanelGraph.Controls.Add(Me.txtDay1)
        Me.PanelGraph.Controls.Add(Me.txtTime30)
        Me.PanelGraph.Controls.Add(Me.txtTime25)
        Me.PanelGraph.Controls.Add(Me.txtTime20)
        Me.PanelGraph.Controls.Add(Me.txtTime15)
        Me.PanelGraph.Controls.Add(Me.txtTime7)
        Me.PanelGraph.Controls.Add(Me.txtTime26)
        Me.PanelGraph.Controls.Add(Me.txtTime21)
        Me.PanelGraph.Controls.Add(Me.txtTime28)
        Me.PanelGraph.Controls.Add(Me.txtTime16)
        Me.PanelGraph.Controls.Add(Me.txtTime23)
        Me.PanelGraph.Controls.Add(Me.txtTime11)
        Me.PanelGraph.Controls.Add(Me.txtTime18)
        Me.PanelGraph.Controls.Add(Me.txtTime3)
        Me.PanelGraph.Controls.Add(Me.txtTime13)
        Me.PanelGraph.Controls.Add(Me.txtTime29)
        Me.PanelGraph.Controls.Add(Me.txtTime5)
        Me.PanelGraph.Controls.Add(Me.txtTime24)
        Me.PanelGraph.Controls.Add(Me.txtTime9)
        Me.PanelGraph.Controls.Add(Me.txtTime19)
        Me.PanelGraph.Controls.Add(Me.txtTime1)
        Me.PanelGraph.Controls.Add(Me.txtTime14)
        Me.PanelGraph.Controls.Add(Me.txtTime27)
        Me.PanelGraph.Controls.Add(Me.txtTime6)
        Me.PanelGraph.Controls.Add(Me.txtTime22)
        Me.PanelGraph.Controls.Add(Me.txtTime10)
        Me.PanelGraph.Controls.Add(Me.txtTime17)
        Me.PanelGraph.Controls.Add(Me.txtTime2)
        Me.PanelGraph.Controls.Add(Me.txtTime12)
        Me.PanelGraph.Controls.Add(Me.txtTime4)
        Me.PanelGraph.Controls.Add(Me.txtTime8)
        Me.PanelGraph.Controls.Add(Me.txtTime0)
        Me.PanelGraph.Controls.Add(Me.txtBiko0)
        Me.PanelGraph.Controls.Add(Me.txtDay0)
        Me.PanelGraph.Controls.Add(Me.pBox1)
        Me.PanelGraph.Location = New System.Drawing.Point(404, 83)
        Me.PanelGraph.Name = "PanelGraph"
        Me.PanelGraph.Size = New System.Drawing.Size(694, 708)
        Me.PanelGraph.TabIndex = 4
        '
        'txtBiko30
        '
        Me.txtBiko30.BackColor = System.Drawing.SystemColors.Window
        Me.txtBiko30.Location = New System.Drawing.Point(489, 680)
        Me.txtBiko30.Name = "txtBiko30"
        Me.txtBiko30.ReadOnly = True
        Me.txtBiko30.ShortcutsEnabled = False
        Me.txtBiko30.Size = New System.Drawing.Size(137, 19)
        Me.txtBiko30.TabIndex = 91
        '
        'txtDay30
        '
        Me.txtDay30.BackColor = System.Drawing.SystemColors.Window
        Me.txtDay30.Location = New System.Drawing.Point(7, 680)
        Me.txtDay30.Name = "txtDay30"
        Me.txtDay30.ReadOnly = True
        Me.txtDay30.ShortcutsEnabled = False
        Me.txtDay30.Size = New System.Drawing.Size(60, 19)
        Me.txtDay30.TabIndex = 90
        Me.txtDay30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBiko20
        '
        Me.txtBiko20.BackColor = System.Drawing.SystemColors.Window
        Me.txtBiko20.Location = New System.Drawing.Point(489, 460)
        Me.txtBiko20.Name = "txtBiko20"
        Me.txtBiko20.ReadOnly = True
        Me.txtBiko20.ShortcutsEnabled = False
        Me.txtBiko20.Size = New System.Drawing.Size(137, 19)
        Me.txtBiko20.TabIndex = 61
        '
        'txtDay20
        '
        Me.txtDay20.BackColor = System.Drawing.SystemColors.Window
        Me.txtDay20.Location = New System.Drawing.Point(7, 460)
        Me.txtDay20.Name = "txtDay20"
        Me.txtDay20.ReadOnly = True
        Me.txtDay20.ShortcutsEnabled = False
        Me.txtDay20.Size = New System.Drawing.Size(60, 19)
        Me.txtDay20.TabIndex = 60
        Me.txtDay20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBiko10
        '
        Me.txtBiko10.BackColor = System.Drawing.SystemColors.Window
        Me.txtBiko10.Location = New System.Drawing.Point(489, 240)
        Me.txtBiko10.Name = "txtBiko10"
        Me.txtBiko10.ReadOnly = True
        Me.txtBiko10.ShortcutsEnabled = False
        Me.txtBiko10.Size = New System.Drawing.Size(137, 19)
        Me.txtBiko10.TabIndex = 31
        '
        'txtDay10
        '
        Me.txtDay10.BackColor = System.Drawing.SystemColors.Window
        Me.txtDay10.Location = New System.Drawing.Point(7, 240)
        Me.txtDay10.Name = "txtDay10"
        Me.txtDay10.ReadOnly = True
        Me.txtDay10.ShortcutsEnabled = False
        Me.txtDay10.Size = New System.Drawing.Size(60, 19)
        Me.txtDay10.TabIndex = 30
        Me.txtDay10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBiko29
        '
        Me.txtBiko29.BackColor = System.Drawing.SystemColors.Window
        Me.txtBiko29.Location = New System.Drawing.Point(489, 658)
        Me.txtBiko29.Name = "txtBiko29"
        Me.txtBiko29.ReadOnly = True
        Me.txtBiko29.ShortcutsEnabled = False
        Me.txtBiko29.Size = New System.Drawing.Size(137, 19)
        Me.txtBiko29.TabIndex = 88
        '
        'txtDay29
        '
        Me.txtDay29.BackColor = System.Drawing.SystemColors.Window
        Me.txtDay29.Location = New System.Drawing.Point(7, 658)
        Me.txtDay29.Name = "txtDay29"
        Me.txtDay29.ReadOnly = True
        Me.txtDay29.ShortcutsEnabled = False
        Me.txtDay29.Size = New System.Drawing.Size(60, 19)
        Me.txtDay29.TabIndex = 87
        Me.txtDay29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBiko19
        '
        Me.txtBiko19.BackColor = System.Drawing.SystemColors.Window
        Me.txtBiko19.Location = New System.Drawing.Point(489, 438)
        Me.txtBiko19.Name = "txtBiko19"
        Me.txtBiko19.ReadOnly = True
        Me.txtBiko19.ShortcutsEnabled = False
        Me.txtBiko19.Size = New System.Drawing.Size(137, 19)
        Me.txtBiko19.TabIndex = 58
        '
        'txtDay19
        '
        Me.txtDay19.BackColor = System.Drawing.SystemColors.Window
        Me.txtDay19.Location = New System.Drawing.Point(7, 438)
        Me.txtDay19.Name = "txtDay19"
        Me.txtDay19.ReadOnly = True
        Me.txtDay19.ShortcutsEnabled = False
        Me.txtDay19.Size = New System.Drawing.Size(60, 19)
        Me.txtDay19.TabIndex = 57
        Me.txtDay19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBiko9
        '
        Me.txtBiko9.BackColor = System.Drawing.SystemColors.Window
        Me.txtBiko9.Location = New System.Drawing.Point(489, 218)
        Me.txtBiko9.Name = "txtBiko9"
        Me.txtBiko9.ReadOnly = True
        Me.txtBiko9.ShortcutsEnabled = False
        Me.txtBiko9.Size = New System.Drawing.Size(137, 19)
        Me.txtBiko9.TabIndex = 28
        '
        'txtDay9
        '
        Me.txtDay9.BackColor = System.Drawing.SystemColors.Window
        Me.txtDay9.Location = New System.Drawing.Point(7, 218)
        Me.txtDay9.Name = "txtDay9"
        Me.txtDay9.ReadOnly = True
        Me.txtDay9.ShortcutsEnabled = False
        Me.txtDay9.Size = New System.Drawing.Size(60, 19)
        Me.txtDay9.TabIndex = 27
        Me.txtDay9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBiko28
        '
        Me.txtBiko28.BackColor = System.Drawing.SystemColors.Window
        Me.txtBiko28.Location = New System.Drawing.Point(489, 636)
        Me.txtBiko28.Name = "txtBiko28"
        Me.txtBiko28.ReadOnly = True
        Me.txtBiko28.ShortcutsEnabled = False
        Me.txtBiko28.Size = New System.Drawing.Size(137, 19)
        Me.txtBiko28.TabIndex = 85
        '
        'txtDay28
        '
        Me.txtDay28.BackColor = System.Drawing.SystemColors.Window
        Me.txtDay28.Location = New System.Drawing.Point(7, 636)
        Me.txtDay28.Name = "txtDay28"
        Me.txtDay28.ReadOnly = True
        Me.txtDay28.ShortcutsEnabled = False
        Me.txtDay28.Size = New System.Drawing.Size(60, 19)
        Me.txtDay28.TabIndex = 84
        Me.txtDay28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBiko18
        '
        Me.txtBiko18.BackColor = System.Drawing.SystemColors.Window
        Me.txtBiko18.Location = New System.Drawing.Point(489, 416)
        Me.txtBiko18.Name = "txtBiko18"
        Me.txtBiko18.ReadOnly = True
        Me.txtBiko18.ShortcutsEnabled = False
        Me.txtBiko18.Size = New System.Drawing.Size(137, 19)
        Me.txtBiko18.TabIndex = 55
        '
        'txtDay18
        '
        Me.txtDay18.BackColor = System.Drawing.SystemColors.Window
        Me.txtDay18.Location = New System.Drawing.Point(7, 416)
        Me.txtDay18.Name = "txtDay18"
        Me.txtDay18.ReadOnly = True
        Me.txtDay18.ShortcutsEnabled = False
        Me.txtDay18.Size = New System.Drawing.Size(60, 19)
        Me.txtDay18.TabIndex = 54
        Me.txtDay18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBiko8
        '
        Me.txtBiko8.BackColor = System.Drawing.SystemColors.Window
        Me.txtBiko8.Location = New System.Drawing.Point(489, 196)
        Me.txtBiko8.Name = "txtBiko8"
        Me.txtBiko8.ReadOnly = True
        Me.txtBiko8.ShortcutsEnabled = False
        Me.txtBiko8.Size = New System.Drawing.Size(137, 19)
        Me.txtBiko8.TabIndex = 25
        '
        'txtDay8
        '
        Me.txtDay8.BackColor = System.Drawing.SystemColors.Window
        Me.txtDay8.Location = New System.Drawing.Point(7, 196)
        Me.txtDay8.Name = "txtDay8"
        Me.txtDay8.ReadOnly = True
        Me.txtDay8.ShortcutsEnabled = False
        Me.txtDay8.Size = New System.Drawing.Size(60, 19)
        Me.txtDay8.TabIndex = 24
        Me.txtDay8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBiko27
        '
        Me.txtBiko27.BackColor = System.Drawing.SystemColors.Window
        Me.txtBiko27.Location = New System.Drawing.Point(489, 614)
        Me.txtBiko27.Name = "txtBiko27"
        Me.txtBiko27.ReadOnly = True
        Me.txtBiko27.ShortcutsEnabled = False
        Me.txtBiko27.Size = New System.Drawing.Size(137, 19)
        Me.txtBiko27.TabIndex = 82
        '
        'txtDay27
        '
        Me.txtDay27.BackColor = System.Drawing.SystemColors.Window
        Me.txtDay27.Location = New System.Drawing.Point(7, 614)
        Me.txtDay27.Name = "txtDay27"
        Me.txtDay27.ReadOnly = True
        Me.txtDay27.ShortcutsEnabled = False
        Me.txtDay27.Size = New System.Drawing.Size(60, 19)
        Me.txtDay27.TabIndex = 81
        Me.txtDay27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBiko17
        '
        Me.txtBiko17.BackColor = System.Drawing.SystemColors.Window
        Me.txtBiko17.Location = New System.Drawing.Point(489, 394)
        Me.txtBiko17.Name = "txtBiko17"
        Me.txtBiko17.ReadOnly = True
        Me.txtBiko17.ShortcutsEnabled = False
        Me.txtBiko17.Size = New System.Drawing.Size(137, 19)
        Me.txtBiko17.TabIndex = 52
        '
        'txtDay17
        '
        Me.txtDay17.BackColor = System.Drawing.SystemColors.Window
        Me.txtDay17.Location = New System.Drawing.Point(7, 394)
        Me.txtDay17.Name = "txtDay17"
        Me.txtDay17.ReadOnly = True
        Me.txtDay17.ShortcutsEnabled = False
        Me.txtDay17.Size = New System.Drawing.Size(60, 19)
        Me.txtDay17.TabIndex = 51
        Me.txtDay17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBiko7
        '
        Me.txtBiko7.BackColor = System.Drawing.SystemColors.Window
        Me.txtBiko7.Location = New System.Drawing.Point(489, 174)
        Me.txtBiko7.Name = "txtBiko7"
        Me.txtBiko7.ReadOnly = True
        Me.txtBiko7.ShortcutsEnabled = False
        Me.txtBiko7.Size = New System.Drawing.Size(137, 19)
        Me.txtBiko7.TabIndex = 22
        '
        'txtDay7
        '
        Me.txtDay7.BackColor = System.Drawing.SystemColors.Window
        Me.txtDay7.Location = New System.Drawing.Point(7, 174)
        Me.txtDay7.Name = "txtDay7"
        Me.txtDay7.ReadOnly = True
        Me.txtDay7.ShortcutsEnabled = False
        Me.txtDay7.Size = New System.Drawing.Size(60, 19)
        Me.txtDay7.TabIndex = 21
        Me.txtDay7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBiko26
        '
        Me.txtBiko26.BackColor = System.Drawing.SystemColors.Window
        Me.txtBiko26.Location = New System.Drawing.Point(489, 592)
        Me.txtBiko26.Name = "txtBiko26"
        Me.txtBiko26.ReadOnly = True
        Me.txtBiko26.ShortcutsEnabled = False
        Me.txtBiko26.Size = New System.Drawing.Size(137, 19)
        Me.txtBiko26.TabIndex = 79
        '
        'txtDay26
        '
        Me.txtDay26.BackColor = System.Drawing.SystemColors.Window
        Me.txtDay26.Location = New System.Drawing.Point(7, 592)
        Me.txtDay26.Name = "txtDay26"
        Me.txtDay26.ReadOnly = True
        Me.txtDay26.ShortcutsEnabled = False
        Me.txtDay26.Size = New System.Drawing.Size(60, 19)
        Me.txtDay26.TabIndex = 78
        Me.txtDay26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBiko16
        '
        Me.txtBiko16.BackColor = System.Drawing.SystemColors.Window
        Me.txtBiko16.Location = New System.Drawing.Point(489, 372)
        Me.txtBiko16.Name = "txtBiko16"
        Me.txtBiko16.ReadOnly = True
        Me.txtBiko16.ShortcutsEnabled = False
        Me.txtBiko16.Size = New System.Drawing.Size(137, 19)
        Me.txtBiko16.TabIndex = 49
        '
        'txtDay16
        '
        Me.txtDay16.BackColor = System.Drawing.SystemColors.Window
        Me.txtDay16.Location = New System.Drawing.Point(7, 372)
        Me.txtDay16.Name = "txtDay16"
        Me.txtDay16.ReadOnly = True
        Me.txtDay16.ShortcutsEnabled = False
        Me.txtDay16.Size = New System.Drawing.Size(60, 19)
        Me.txtDay16.TabIndex = 48
        Me.txtDay16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBiko6
        '
        Me.txtBiko6.BackColor = System.Drawing.SystemColors.Window
        Me.txtBiko6.Location = New System.Drawing.Point(489, 152)
        Me.txtBiko6.Name = "txtBiko6"
        Me.txtBiko6.ReadOnly = True
        Me.txtBiko6.ShortcutsEnabled = False
        Me.txtBiko6.Size = New System.Drawing.Size(137, 19)
        Me.txtBiko6.TabIndex = 19
        '
        'txtBiko25
        '
        Me.txtBiko25.BackColor = System.Drawing.SystemColors.Window
        Me.txtBiko25.Location = New System.Drawing.Point(489, 570)
        Me.txtBiko25.Name = "txtBiko25"
        Me.txtBiko25.ReadOnly = True
        Me.txtBiko25.ShortcutsEnabled = False
        Me.txtBiko25.Size = New System.Drawing.Size(137, 19)
        Me.txtBiko25.TabIndex = 76
        '
        'txtDay6
        '
        Me.txtDay6.BackColor = System.Drawing.SystemColors.Window
        Me.txtDay6.Location = New System.Drawing.Point(7, 152)
        Me.txtDay6.Name = "txtDay6"
        Me.txtDay6.ReadOnly = True
        Me.txtDay6.ShortcutsEnabled = False
        Me.txtDay6.Size = New System.Drawing.Size(60, 19)
        Me.txtDay6.TabIndex = 18
        Me.txtDay6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDay25
        '
        Me.txtDay25.BackColor = System.Drawing.SystemColors.Window
        Me.txtDay25.Location = New System.Drawing.Point(7, 570)
        Me.txtDay25.Name = "txtDay25"
        Me.txtDay25.ReadOnly = True
        Me.txtDay25.ShortcutsEnabled = False
        Me.txtDay25.Size = New System.Drawing.Size(60, 19)
        Me.txtDay25.TabIndex = 75
        Me.txtDay25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBiko15
        '
        Me.txtBiko15.BackColor = System.Drawing.SystemColors.Window
        Me.txtBiko15.Location = New System.Drawing.Point(489, 350)
        Me.txtBiko15.Name = "txtBiko15"
        Me.txtBiko15.ReadOnly = True
        Me.txtBiko15.ShortcutsEnabled = False
        Me.txtBiko15.Size = New System.Drawing.Size(137, 19)
        Me.txtBiko15.TabIndex = 46
        '
        'txtDay15
        '
        Me.txtDay15.BackColor = System.Drawing.SystemColors.Window
        Me.txtDay15.Location = New System.Drawing.Point(7, 350)
        Me.txtDay15.Name = "txtDay15"
        Me.txtDay15.ReadOnly = True
        Me.txtDay15.ShortcutsEnabled = False
        Me.txtDay15.Size = New System.Drawing.Size(60, 19)
        Me.txtDay15.TabIndex = 45
        Me.txtDay15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBiko5
        '
        Me.txtBiko5.BackColor = System.Drawing.SystemColors.Window
        Me.txtBiko5.Location = New System.Drawing.Point(489, 130)
        Me.txtBiko5.Name = "txtBiko5"
        Me.txtBiko5.ReadOnly = True
        Me.txtBiko5.ShortcutsEnabled = False
        Me.txtBiko5.Size = New System.Drawing.Size(137, 19)
        Me.txtBiko5.TabIndex = 16
        '
        'txtBiko24
        '
        Me.txtBiko24.BackColor = System.Drawing.SystemColors.Window
        Me.txtBiko24.Location = New System.Drawing.Point(489, 548)
        Me.txtBiko24.Name = "txtBiko24"
        Me.txtBiko24.ReadOnly = True
        Me.txtBiko24.ShortcutsEnabled = False
        Me.txtBiko24.Size = New System.Drawing.Size(137, 19)
        Me.txtBiko24.TabIndex = 73
        '
        'txtDay5
        '
        Me.txtDay5.BackColor = System.Drawing.SystemColors.Window
        Me.txtDay5.Location = New System.Drawing.Point(7, 130)
        Me.txtDay5.Name = "txtDay5"
        Me.txtDay5.ReadOnly = True
        Me.txtDay5.ShortcutsEnabled = False
        Me.txtDay5.Size = New System.Drawing.Size(60, 19)
        Me.txtDay5.TabIndex = 15
        Me.txtDay5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDay24
        '
        Me.txtDay24.BackColor = System.Drawing.SystemColors.Window
        Me.txtDay24.Location = New System.Drawing.Point(7, 548)
        Me.txtDay24.Name = "txtDay24"
        Me.txtDay24.ReadOnly = True
        Me.txtDay24.ShortcutsEnabled = False
        Me.txtDay24.Size = New System.Drawing.Size(60, 19)
        Me.txtDay24.TabIndex = 72
        Me.txtDay24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBiko14
        '
        Me.txtBiko14.BackColor = System.Drawing.SystemColors.Window
        Me.txtBiko14.Location = New System.Drawing.Point(489, 328)
        Me.txtBiko14.Name = "txtBiko14"
        Me.txtBiko14.ReadOnly = True
        Me.txtBiko14.ShortcutsEnabled = False
        Me.txtBiko14.Size = New System.Drawing.Size(137, 19)
        Me.txtBiko14.TabIndex = 43
        '
        'txtDay14
        '
        Me.txtDay14.BackColor = System.Drawing.SystemColors.Window
        Me.txtDay14.Location = New System.Drawing.Point(7, 328)
        Me.txtDay14.Name = "txtDay14"
        Me.txtDay14.ReadOnly = True
        Me.txtDay14.ShortcutsEnabled = False
        Me.txtDay14.Size = New System.Drawing.Size(60, 19)
        Me.txtDay14.TabIndex = 42
        Me.txtDay14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBiko4
        '
        Me.txtBiko4.BackColor = System.Drawing.SystemColors.Window
        Me.txtBiko4.Location = New System.Drawing.Point(489, 108)
        Me.txtBiko4.Name = "txtBiko4"
        Me.txtBiko4.ReadOnly = True
        Me.txtBiko4.ShortcutsEnabled = False
        Me.txtBiko4.Size = New System.Drawing.Size(137, 19)
        Me.txtBiko4.TabIndex = 13
        '
        'txtBiko23
        '
        Me.txtBiko23.BackColor = System.Drawing.SystemColors.Window
        Me.txtBiko23.Location = New System.Drawing.Point(489, 526)
        Me.txtBiko23.Name = "txtBiko23"
        Me.txtBiko23.ReadOnly = True
        Me.txtBiko23.ShortcutsEnabled = False
        Me.txtBiko23.Size = New System.Drawing.Size(137, 19)
        Me.txtBiko23.TabIndex = 70
        '
        'txtDay4
        '
        Me.txtDay4.BackColor = System.Drawing.SystemColors.Window
        Me.txtDay4.Location = New System.Drawing.Point(7, 108)
        Me.txtDay4.Name = "txtDay4"
        Me.txtDay4.ReadOnly = True
        Me.txtDay4.ShortcutsEnabled = False
        Me.txtDay4.Size = New System.Drawing.Size(60, 19)
        Me.txtDay4.TabIndex = 12
        Me.txtDay4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDay23
        '
        Me.txtDay23.BackColor = System.Drawing.SystemColors.Window
        Me.txtDay23.Location = New System.Drawing.Point(7, 526)
        Me.txtDay23.Name = "txtDay23"
        Me.txtDay23.ReadOnly = True
        Me.txtDay23.ShortcutsEnabled = False
        Me.txtDay23.Size = New System.Drawing.Size(60, 19)
        Me.txtDay23.TabIndex = 69
        Me.txtDay23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBiko13
        '
        Me.txtBiko13.BackColor = System.Drawing.SystemColors.Window
        Me.txtBiko13.Location = New System.Drawing.Point(489, 306)
        Me.txtBiko13.Name = "txtBiko13"
        Me.txtBiko13.ReadOnly = True
        Me.txtBiko13.ShortcutsEnabled = False
        Me.txtBiko13.Size = New System.Drawing.Size(137, 19)
        Me.txtBiko13.TabIndex = 40
        '
        'txtDay13
        '
        Me.txtDay13.BackColor = System.Drawing.SystemColors.Window
        Me.txtDay13.Location = New System.Drawing.Point(7, 306)
        Me.txtDay13.Name = "txtDay13"
        Me.txtDay13.ReadOnly = True
        Me.txtDay13.ShortcutsEnabled = False
        Me.txtDay13.Size = New System.Drawing.Size(60, 19)
        Me.txtDay13.TabIndex = 39
        Me.txtDay13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBiko3
        '
        Me.txtBiko3.BackColor = System.Drawing.SystemColors.Window
        Me.txtBiko3.Location = New System.Drawing.Point(489, 86)
        Me.txtBiko3.Name = "txtBiko3"
        Me.txtBiko3.ReadOnly = True
        Me.txtBiko3.ShortcutsEnabled = False
        Me.txtBiko3.Size = New System.Drawing.Size(137, 19)
        Me.txtBiko3.TabIndex = 10
        '
        'txtBiko22
        '
        Me.txtBiko22.BackColor = System.Drawing.SystemColors.Window
        Me.txtBiko22.Location = New System.Drawing.Point(489, 504)
        Me.txtBiko22.Name = "txtBiko22"
        Me.txtBiko22.ReadOnly = True
        Me.txtBiko22.ShortcutsEnabled = False
        Me.txtBiko22.Size = New System.Drawing.Size(137, 19)
        Me.txtBiko22.TabIndex = 67
        '
        'txtDay3
        '
        Me.txtDay3.BackColor = System.Drawing.SystemColors.Window
        Me.txtDay3.Location = New System.Drawing.Point(7, 86)
        Me.txtDay3.Name = "txtDay3"
        Me.txtDay3.ReadOnly = True
        Me.txtDay3.ShortcutsEnabled = False
        Me.txtDay3.Size = New System.Drawing.Size(60, 19)
        Me.txtDay3.TabIndex = 9
        Me.txtDay3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDay22
        '
        Me.txtDay22.BackColor = System.Drawing.SystemColors.Window
        Me.txtDay22.Location = New System.Drawing.Point(7, 504)
        Me.txtDay22.Name = "txtDay22"
        Me.txtDay22.ReadOnly = True
        Me.txtDay22.ShortcutsEnabled = False
        Me.txtDay22.Size = New System.Drawing.Size(60, 19)
        Me.txtDay22.TabIndex = 66
        Me.txtDay22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBiko12
        '
        Me.txtBiko12.BackColor = System.Drawing.SystemColors.Window
        Me.txtBiko12.Location = New System.Drawing.Point(489, 284)
        Me.txtBiko12.Name = "txtBiko12"
        Me.txtBiko12.ReadOnly = True
        Me.txtBiko12.ShortcutsEnabled = False
        Me.txtBiko12.Size = New System.Drawing.Size(137, 19)
        Me.txtBiko12.TabIndex = 37
        '
        'txtDay12
        '
        Me.txtDay12.BackColor = System.Drawing.SystemColors.Window
        Me.txtDay12.Location = New System.Drawing.Point(7, 284)
        Me.txtDay12.Name = "txtDay12"
        Me.txtDay12.ReadOnly = True
        Me.txtDay12.ShortcutsEnabled = False
        Me.txtDay12.Size = New System.Drawing.Size(60, 19)
        Me.txtDay12.TabIndex = 36
        Me.txtDay12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBiko2
        '
        Me.txtBiko2.BackColor = System.Drawing.SystemColors.Window
        Me.txtBiko2.Location = New System.Drawing.Point(489, 64)
        Me.txtBiko2.Name = "txtBiko2"
        Me.txtBiko2.ReadOnly = True
        Me.txtBiko2.ShortcutsEnabled = False
        Me.txtBiko2.Size = New System.Drawing.Size(137, 19)
        Me.txtBiko2.TabIndex = 7
        '
        'txtBiko21
        '
        Me.txtBiko21.BackColor = System.Drawing.SystemColors.Window
        Me.txtBiko21.Location = New System.Drawing.Point(489, 482)
        Me.txtBiko21.Name = "txtBiko21"
        Me.txtBiko21.ReadOnly = True
        Me.txtBiko21.ShortcutsEnabled = False
        Me.txtBiko21.Size = New System.Drawing.Size(137, 19)
        Me.txtBiko21.TabIndex = 64
        '
        'txtDay2
        '
        Me.txtDay2.BackColor = System.Drawing.SystemColors.Window
        Me.txtDay2.Location = New System.Drawing.Point(7, 64)
        Me.txtDay2.Name = "txtDay2"
        Me.txtDay2.ReadOnly = True
        Me.txtDay2.ShortcutsEnabled = False
        Me.txtDay2.Size = New System.Drawing.Size(60, 19)
        Me.txtDay2.TabIndex = 6
        Me.txtDay2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDay21
        '
        Me.txtDay21.BackColor = System.Drawing.SystemColors.Window
        Me.txtDay21.Location = New System.Drawing.Point(7, 482)
        Me.txtDay21.Name = "txtDay21"
        Me.txtDay21.ReadOnly = True
        Me.txtDay21.ShortcutsEnabled = False
        Me.txtDay21.Size = New System.Drawing.Size(60, 19)
        Me.txtDay21.TabIndex = 63
        Me.txtDay21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBiko11
        '
        Me.txtBiko11.BackColor = System.Drawing.SystemColors.Window
        Me.txtBiko11.Location = New System.Drawing.Point(489, 262)
        Me.txtBiko11.Name = "txtBiko11"
        Me.txtBiko11.ReadOnly = True
        Me.txtBiko11.ShortcutsEnabled = False
        Me.txtBiko11.Size = New System.Drawing.Size(137, 19)
        Me.txtBiko11.TabIndex = 34
        '
        'txtDay11
        '
        Me.txtDay11.BackColor = System.Drawing.SystemColors.Window
        Me.txtDay11.Location = New System.Drawing.Point(7, 262)
        Me.txtDay11.Name = "txtDay11"
        Me.txtDay11.ReadOnly = True
        Me.txtDay11.ShortcutsEnabled = False
        Me.txtDay11.Size = New System.Drawing.Size(60, 19)
        Me.txtDay11.TabIndex = 33
        Me.txtDay11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBiko1
        '
        Me.txtBiko1.BackColor = System.Drawing.SystemColors.Window
        Me.txtBiko1.Location = New System.Drawing.Point(489, 42)
        Me.txtBiko1.Name = "txtBiko1"
        Me.txtBiko1.ReadOnly = True
        Me.txtBiko1.ShortcutsEnabled = False
        Me.txtBiko1.Size = New System.Drawing.Size(137, 19)
        Me.txtBiko1.TabIndex = 4
        '
        'txtDay1
        '
        Me.txtDay1.BackColor = System.Drawing.SystemColors.Window
        Me.txtDay1.Location = New System.Drawing.Point(7, 42)
        Me.txtDay1.Name = "txtDay1"
        Me.txtDay1.ReadOnly = True
        Me.txtDay1.ShortcutsEnabled = False
        Me.txtDay1.Size = New System.Drawing.Size(60, 19)
        Me.txtDay1.TabIndex = 3
        Me.txtDay1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTime30
        '
        Me.txtTime30.BackColor = System.Drawing.SystemColors.Window
        Me.txtTime30.Location = New System.Drawing.Point(632, 680)
        Me.txtTime30.Name = "txtTime30"
        Me.txtTime30.ReadOnly = True
        Me.txtTime30.ShortcutsEnabled = False
        Me.txtTime30.Size = New System.Drawing.Size(40, 19)
        Me.txtTime30.TabIndex = 92
        Me.txtTime30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTime25
        '
        Me.txtTime25.BackColor = System.Drawing.SystemColors.Window
        Me.txtTime25.Location = New System.Drawing.Point(632, 570)
        Me.txtTime25.Name = "txtTime25"
        Me.txtTime25.ReadOnly = True
        Me.txtTime25.ShortcutsEnabled = False
        Me.txtTime25.Size = New System.Drawing.Size(40, 19)
        Me.txtTime25.TabIndex = 77
        Me.txtTime25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTime20
        '
        Me.txtTime20.BackColor = System.Drawing.SystemColors.Window
        Me.txtTime20.Location = New System.Drawing.Point(632, 460)
        Me.txtTime20.Name = "txtTime20"
        Me.txtTime20.ReadOnly = True
        Me.txtTime20.ShortcutsEnabled = False
        Me.txtTime20.Size = New System.Drawing.Size(40, 19)
        Me.txtTime20.TabIndex = 62
        Me.txtTime20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTime15
        '
        Me.txtTime15.BackColor = System.Drawing.SystemColors.Window
        Me.txtTime15.Location = New System.Drawing.Point(632, 350)
        Me.txtTime15.Name = "txtTime15"
        Me.txtTime15.ReadOnly = True
        Me.txtTime15.ShortcutsEnabled = False
        Me.txtTime15.Size = New System.Drawing.Size(40, 19)
        Me.txtTime15.TabIndex = 47
        Me.txtTime15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTime7
        '
        Me.txtTime7.BackColor = System.Drawing.SystemColors.Window
        Me.txtTime7.Location = New System.Drawing.Point(632, 174)
        Me.txtTime7.Name = "txtTime7"
        Me.txtTime7.ReadOnly = True
        Me.txtTime7.ShortcutsEnabled = False
        Me.txtTime7.Size = New System.Drawing.Size(40, 19)
        Me.txtTime7.TabIndex = 23
        Me.txtTime7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTime26
        '
        Me.txtTime26.BackColor = System.Drawing.SystemColors.Window
        Me.txtTime26.Location = New System.Drawing.Point(632, 592)
        Me.txtTime26.Name = "txtTime26"
        Me.txtTime26.ReadOnly = True
        Me.txtTime26.ShortcutsEnabled = False
        Me.txtTime26.Size = New System.Drawing.Size(40, 19)
        Me.txtTime26.TabIndex = 80
        Me.txtTime26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTime21
        '
        Me.txtTime21.BackColor = System.Drawing.SystemColors.Window
        Me.txtTime21.Location = New System.Drawing.Point(632, 482)
        Me.txtTime21.Name = "txtTime21"
        Me.txtTime21.ReadOnly = True
        Me.txtTime21.ShortcutsEnabled = False
        Me.txtTime21.Size = New System.Drawing.Size(40, 19)
        Me.txtTime21.TabIndex = 65
        Me.txtTime21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTime28
        '
        Me.txtTime28.BackColor = System.Drawing.SystemColors.Window
        Me.txtTime28.Location = New System.Drawing.Point(632, 636)
        Me.txtTime28.Name = "txtTime28"
        Me.txtTime28.ReadOnly = True
        Me.txtTime28.ShortcutsEnabled = False
        Me.txtTime28.Size = New System.Drawing.Size(40, 19)
        Me.txtTime28.TabIndex = 86
        Me.txtTime28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTime16
        '
        Me.txtTime16.BackColor = System.Drawing.SystemColors.Window
        Me.txtTime16.Location = New System.Drawing.Point(632, 372)
        Me.txtTime16.Name = "txtTime16"
        Me.txtTime16.ReadOnly = True
        Me.txtTime16.ShortcutsEnabled = False
        Me.txtTime16.Size = New System.Drawing.Size(40, 19)
        Me.txtTime16.TabIndex = 50
        Me.txtTime16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTime23
        '
        Me.txtTime23.BackColor = System.Drawing.SystemColors.Window
        Me.txtTime23.Location = New System.Drawing.Point(632, 526)
        Me.txtTime23.Name = "txtTime23"
        Me.txtTime23.ReadOnly = True
        Me.txtTime23.ShortcutsEnabled = False
        Me.txtTime23.Size = New System.Drawing.Size(40, 19)
        Me.txtTime23.TabIndex = 71
        Me.txtTime23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTime11
        '
        Me.txtTime11.BackColor = System.Drawing.SystemColors.Window
        Me.txtTime11.Location = New System.Drawing.Point(632, 262)
        Me.txtTime11.Name = "txtTime11"
        Me.txtTime11.ReadOnly = True
        Me.txtTime11.ShortcutsEnabled = False
        Me.txtTime11.Size = New System.Drawing.Size(40, 19)
        Me.txtTime11.TabIndex = 35
        Me.txtTime11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTime18
        '
        Me.txtTime18.BackColor = System.Drawing.SystemColors.Window
        Me.txtTime18.Location = New System.Drawing.Point(632, 416)
        Me.txtTime18.Name = "txtTime18"
        Me.txtTime18.ReadOnly = True
        Me.txtTime18.ShortcutsEnabled = False
        Me.txtTime18.Size = New System.Drawing.Size(40, 19)
        Me.txtTime18.TabIndex = 56
        Me.txtTime18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTime3
        '
        Me.txtTime3.BackColor = System.Drawing.SystemColors.Window
        Me.txtTime3.Location = New System.Drawing.Point(632, 86)
        Me.txtTime3.Name = "txtTime3"
        Me.txtTime3.ReadOnly = True
        Me.txtTime3.ShortcutsEnabled = False
        Me.txtTime3.Size = New System.Drawing.Size(40, 19)
        Me.txtTime3.TabIndex = 11
        Me.txtTime3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTime13
        '
        Me.txtTime13.BackColor = System.Drawing.SystemColors.Window
        Me.txtTime13.Location = New System.Drawing.Point(632, 306)
        Me.txtTime13.Name = "txtTime13"
        Me.txtTime13.ReadOnly = True
        Me.txtTime13.ShortcutsEnabled = False
        Me.txtTime13.Size = New System.Drawing.Size(40, 19)
        Me.txtTime13.TabIndex = 41
        Me.txtTime13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTime29
        '
        Me.txtTime29.BackColor = System.Drawing.SystemColors.Window
        Me.txtTime29.Location = New System.Drawing.Point(632, 658)
        Me.txtTime29.Name = "txtTime29"
        Me.txtTime29.ReadOnly = True
        Me.txtTime29.ShortcutsEnabled = False
        Me.txtTime29.Size = New System.Drawing.Size(40, 19)
        Me.txtTime29.TabIndex = 89
        Me.txtTime29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTime5
        '
        Me.txtTime5.BackColor = System.Drawing.SystemColors.Window
        Me.txtTime5.Location = New System.Drawing.Point(632, 130)
        Me.txtTime5.Name = "txtTime5"
        Me.txtTime5.ReadOnly = True
        Me.txtTime5.ShortcutsEnabled = False
        Me.txtTime5.Size = New System.Drawing.Size(40, 19)
        Me.txtTime5.TabIndex = 17
        Me.txtTime5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTime24
        '
        Me.txtTime24.BackColor = System.Drawing.SystemColors.Window
        Me.txtTime24.Location = New System.Drawing.Point(632, 548)
        Me.txtTime24.Name = "txtTime24"
        Me.txtTime24.ReadOnly = True
        Me.txtTime24.ShortcutsEnabled = False
        Me.txtTime24.Size = New System.Drawing.Size(40, 19)
        Me.txtTime24.TabIndex = 74
        Me.txtTime24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTime9
        '
        Me.txtTime9.BackColor = System.Drawing.SystemColors.Window
        Me.txtTime9.Location = New System.Drawing.Point(632, 218)
        Me.txtTime9.Name = "txtTime9"
        Me.txtTime9.ReadOnly = True
        Me.txtTime9.ShortcutsEnabled = False
        Me.txtTime9.Size = New System.Drawing.Size(40, 19)
        Me.txtTime9.TabIndex = 29
        Me.txtTime9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTime19
        '
        Me.txtTime19.BackColor = System.Drawing.SystemColors.Window
        Me.txtTime19.Location = New System.Drawing.Point(632, 438)
        Me.txtTime19.Name = "txtTime19"
        Me.txtTime19.ReadOnly = True
        Me.txtTime19.ShortcutsEnabled = False
        Me.txtTime19.Size = New System.Drawing.Size(40, 19)
        Me.txtTime19.TabIndex = 59
        Me.txtTime19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTime1
        '
        Me.txtTime1.BackColor = System.Drawing.SystemColors.Window
        Me.txtTime1.Location = New System.Drawing.Point(632, 42)
        Me.txtTime1.Name = "txtTime1"
        Me.txtTime1.ReadOnly = True
        Me.txtTime1.ShortcutsEnabled = False
        Me.txtTime1.Size = New System.Drawing.Size(40, 19)
        Me.txtTime1.TabIndex = 5
        Me.txtTime1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTime14
        '
        Me.txtTime14.BackColor = System.Drawing.SystemColors.Window
        Me.txtTime14.Location = New System.Drawing.Point(632, 328)
        Me.txtTime14.Name = "txtTime14"
        Me.txtTime14.ReadOnly = True
        Me.txtTime14.ShortcutsEnabled = False
        Me.txtTime14.Size = New System.Drawing.Size(40, 19)
        Me.txtTime14.TabIndex = 44
        Me.txtTime14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTime27
        '
        Me.txtTime27.BackColor = System.Drawing.SystemColors.Window
        Me.txtTime27.Location = New System.Drawing.Point(632, 614)
        Me.txtTime27.Name = "txtTime27"
        Me.txtTime27.ReadOnly = True
        Me.txtTime27.ShortcutsEnabled = False
        Me.txtTime27.Size = New System.Drawing.Size(40, 19)
        Me.txtTime27.TabIndex = 83
        Me.txtTime27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTime6
        '
        Me.txtTime6.BackColor = System.Drawing.SystemColors.Window
        Me.txtTime6.Location = New System.Drawing.Point(632, 152)
        Me.txtTime6.Name = "txtTime6"
        Me.txtTime6.ReadOnly = True
        Me.txtTime6.ShortcutsEnabled = False
        Me.txtTime6.Size = New System.Drawing.Size(40, 19)
        Me.txtTime6.TabIndex = 20
        Me.txtTime6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTime22
        '
        Me.txtTime22.BackColor = System.Drawing.SystemColors.Window
        Me.txtTime22.Location = New System.Drawing.Point(632, 504)
        Me.txtTime22.Name = "txtTime22"
        Me.txtTime22.ReadOnly = True
        Me.txtTime22.ShortcutsEnabled = False
        Me.txtTime22.Size = New System.Drawing.Size(40, 19)
        Me.txtTime22.TabIndex = 68
        Me.txtTime22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTime10
        '
        Me.txtTime10.BackColor = System.Drawing.SystemColors.Window
        Me.txtTime10.Location = New System.Drawing.Point(632, 240)
        Me.txtTime10.Name = "txtTime10"
        Me.txtTime10.ReadOnly = True
        Me.txtTime10.ShortcutsEnabled = False
        Me.txtTime10.Size = New System.Drawing.Size(40, 19)
        Me.txtTime10.TabIndex = 32
        Me.txtTime10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTime17
        '
        Me.txtTime17.BackColor = System.Drawing.SystemColors.Window
        Me.txtTime17.Location = New System.Drawing.Point(632, 394)
        Me.txtTime17.Name = "txtTime17"
        Me.txtTime17.ReadOnly = True
        Me.txtTime17.ShortcutsEnabled = False
        Me.txtTime17.Size = New System.Drawing.Size(40, 19)
        Me.txtTime17.TabIndex = 53
        Me.txtTime17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTime2
        '
        Me.txtTime2.BackColor = System.Drawing.SystemColors.Window
        Me.txtTime2.Location = New System.Drawing.Point(632, 64)
        Me.txtTime2.Name = "txtTime2"
        Me.txtTime2.ReadOnly = True
        Me.txtTime2.ShortcutsEnabled = False
        Me.txtTime2.Size = New System.Drawing.Size(40, 19)
        Me.txtTime2.TabIndex = 8
        Me.txtTime2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTime12
        '
        Me.txtTime12.BackColor = System.Drawing.SystemColors.Window
        Me.txtTime12.Location = New System.Drawing.Point(632, 284)
        Me.txtTime12.Name = "txtTime12"
        Me.txtTime12.ReadOnly = True
        Me.txtTime12.ShortcutsEnabled = False
        Me.txtTime12.Size = New System.Drawing.Size(40, 19)
        Me.txtTime12.TabIndex = 38
        Me.txtTime12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTime4
        '
        Me.txtTime4.BackColor = System.Drawing.SystemColors.Window
        Me.txtTime4.Location = New System.Drawing.Point(632, 108)
        Me.txtTime4.Name = "txtTime4"
        Me.txtTime4.ReadOnly = True
        Me.txtTime4.ShortcutsEnabled = False
        Me.txtTime4.Size = New System.Drawing.Size(40, 19)
        Me.txtTime4.TabIndex = 14
        Me.txtTime4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTime8
        '
        Me.txtTime8.BackColor = System.Drawing.SystemColors.Window
        Me.txtTime8.Location = New System.Drawing.Point(632, 196)
        Me.txtTime8.Name = "txtTime8"
        Me.txtTime8.ReadOnly = True
        Me.txtTime8.ShortcutsEnabled = False
        Me.txtTime8.Size = New System.Drawing.Size(40, 19)
        Me.txtTime8.TabIndex = 26
        Me.txtTime8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTime0
        '
        Me.txtTime0.BackColor = System.Drawing.SystemColors.Window
        Me.txtTime0.Location = New System.Drawing.Point(632, 20)
        Me.txtTime0.Name = "txtTime0"
        Me.txtTime0.ReadOnly = True
        Me.txtTime0.ShortcutsEnabled = False
        Me.txtTime0.Size = New System.Drawing.Size(40, 19)
        Me.txtTime0.TabIndex = 2
        Me.txtTime0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBiko0
        '
        Me.txtBiko0.BackColor = System.Drawing.SystemColors.Window
        Me.txtBiko0.Location = New System.Drawing.Point(489, 20)
        Me.txtBiko0.Name = "txtBiko0"
        Me.txtBiko0.ReadOnly = True
        Me.txtBiko0.ShortcutsEnabled = False
        Me.txtBiko0.Size = New System.Drawing.Size(137, 19)
        Me.txtBiko0.TabIndex = 1
        '
        'txtDay0
        '
        Me.txtDay0.BackColor = System.Drawing.SystemColors.Window
        Me.txtDay0.Location = New System.Drawing.Point(7, 20)
        Me.txtDay0.Name = "txtDay0"
        Me.txtDay0.ReadOnly = True
        Me.txtDay0.ShortcutsEnabled = False
        Me.txtDay0.Size = New System.Drawing.Size(60, 19)
        Me.txtDay0.TabIndex = 0
        Me.txtDay0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'pBox1
        '
        Me.pBox1.Location = New System.Drawing.Point(73, 1)
        Me.pBox1.Name = "pBox1"
        Me.pBox1.Size = New System.Drawing.Size(410, 704)
        Me.pBox1.TabIndex = 3
        Me.pBox1.TabStop = False
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1108, 825)
        Me.Controls.Add(Me.PanelGraph)
        Me.Controls.Add(Me.cmbMonth)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "PCLog"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPageLog.ResumeLayout(False)
        Me.TabPageStEd.ResumeLayout(False)
        Me.PanelGraph.ResumeLayout(False)
        Me.PanelGraph.PerformLayout()
        CType(Me.pBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
