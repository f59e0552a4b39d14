Partial Class FmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FmMain))
        Me.クラウド上のフォルダを利用するToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.クラウド上のフォルダを利用するToolStripMenuItem.Name = "クラウド上のフォルダを利用するToolStripMenuItem"
        Me.クラウド上のフォルダを利用するToolStripMenuItem.Size = New System.Drawing.Size(244, 40)
        Me.クラウド上のフォルダを利用するToolStripMenuItem.Text = "クラウド　のデータを使う"
        '
        'TSBタイトル２写真帳
        '
        Me.TSBタイトル２写真帳.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TSBタイトル２写真帳.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator33, Me.TSM強制プレゼン２, Me.ToolStripSeparator25, Me.ToolStripMenuItem1, Me.取り込みToolStripMenuItem, Me.本棚モードToolStripMenuItem, Me.ToolStripSeparator58, Me.表紙ToolStripMenuItem})
        Me.TSBタイトル２写真帳.ForeColor = System.Drawing.Color.Black
        Me.TSBタイトル２写真帳.Image = My.Resources.Resources._2012写真帳作る
        Me.TSBタイトル２写真帳.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSBタイトル２写真帳.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSBタイトル２写真帳.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBタイトル２写真帳.Name = "TSBタイトル２写真帳"
        Me.TSBタイトル２写真帳.Size = New System.Drawing.Size(98, 44)
        Me.TSBタイトル２写真帳.Text = "②写真帳を作る"
        Me.TSBタイトル２写真帳.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSBタイトル２写真帳.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator33
        '
        Me.ToolStripSeparator33.Name = "ToolStripSeparator33"
        Me.ToolStripSeparator33.Size = New System.Drawing.Size(190, 6)
        '
        'TSM強制プレゼン２
        '
        Me.TSM強制プレゼン２.Image = My.Resources.Resources._548
        Me.TSM強制プレゼン２.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSM強制プレゼン２.Name = "TSM強制プレゼン２"
        Me.TSM強制プレゼン２.Size = New System.Drawing.Size(193, 38)
        Me.TSM強制プレゼン２.Text = "このメニューのPDF"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(190, 6)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripMenuItem1.Image = My.Resources.Resources._2011_写真帳小
        Me.ToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(193, 38)
        Me.ToolStripMenuItem1.Text = "写真帳　を作る"
        '
        '取り込みToolStripMenuItem
        '
        Me.取り込みToolStripMenuItem.BackColor = System.Drawing.SystemColors.Control
        Me.取り込みToolStripMenuItem.Image = My.Resources.Resources.アルバム_大
        Me.取り込みToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.取り込みToolStripMenuItem.Name = "取り込みToolStripMenuItem"
        Me.取り込みToolStripMenuItem.Size = New System.Drawing.Size(193, 38)
        Me.取り込みToolStripMenuItem.Text = "アルバム機能　を使う"
        '
        '本棚モードToolStripMenuItem
        '
        Me.本棚モードToolStripMenuItem.BackColor = System.Drawing.SystemColors.Control
        Me.本棚モードToolStripMenuItem.Image = My.Resources.Resources._578
        Me.本棚モードToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.本棚モードToolStripMenuItem.Name = "本棚モードToolStripMenuItem"
        Me.本棚モードToolStripMenuItem.Size = New System.Drawing.Size(193, 38)
        Me.本棚モードToolStripMenuItem.Text = "本棚モード　を使う"
        '
        'ToolStripSeparator58
        '
        Me.ToolStripSeparator58.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripSeparator58.Name = "ToolStripSeparator58"
        Me.ToolStripSeparator58.Size = New System.Drawing.Size(190, 6)
        '
        '表紙ToolStripMenuItem
        '
        Me.表紙ToolStripMenuItem.BackColor = System.Drawing.SystemColors.Control
        Me.表紙ToolStripMenuItem.Image = My.Resources.Resources._083
        Me.表紙ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.表紙ToolStripMenuItem.Name = "表紙ToolStripMenuItem"
        Me.表紙ToolStripMenuItem.Size = New System.Drawing.Size(193, 38)
        Me.表紙ToolStripMenuItem.Text = "表紙　を作る"
        '
        'TSBタイトル１取込
        '
        Me.TSBタイトル１取込.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TSBタイトル１取込.BackColor = System.Drawing.Color.Transparent
        Me.TSBタイトル１取込.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.TSBタイトル１取込.ForeColor = System.Drawing.Color.Black
        Me.TSBタイトル１取込.Image = My.Resources.Resources._2012取込背景白２
        Me.TSBタイトル１取込.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSBタイトル１取込.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSBタイトル１取込.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBタイトル１取込.Name = "TSBタイトル１取込"
        Me.TSBタイトル１取込.Size = New System.Drawing.Size(71, 44)
        Me.TSBタイトル１取込.Text = "①写真取込"
        Me.TSBタイトル１取込.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSBタイトル１取込.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator55
        '
        Me.ToolStripSeparator55.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator55.Name = "ToolStripSeparator55"
        Me.ToolStripSeparator55.Size = New System.Drawing.Size(6, 47)
        '
        'TSBタイトル０ラベル
        '
        Me.TSBタイトル０ラベル.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TSBタイトル０ラベル.BackColor = System.Drawing.Color.Transparent
        Me.TSBタイトル０ラベル.Image = My.Resources.Resources._2012ヘルプバー
        Me.TSBタイトル０ラベル.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSBタイトル０ラベル.Name = "TSBタイトル０ラベル"
        Me.TSBタイトル０ラベル.Size = New System.Drawing.Size(250, 44)
        '
        'TSBヘルプ表札
        '
        Me.TSBヘルプ表札.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TSBヘルプ表札.BackColor = System.Drawing.Color.Transparent
        Me.TSBヘルプ表札.Image = My.Resources.Resources._2101ヘルプバー表札
        Me.TSBヘルプ表札.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSBヘルプ表札.Name = "TSBヘルプ表札"
        Me.TSBヘルプ表札.Size = New System.Drawing.Size(117, 44)
        '
        'IL1
        '
        Me.IL1.ImageStream = CType(resources.GetObject("IL1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.IL1.TransparentColor = System.Drawing.Color.Transparent
        Me.IL1.Images.SetKeyName(0, "")
        Me.IL1.Images.SetKeyName(1, "")
        Me.IL1.Images.SetKeyName(2, "")
        Me.IL1.Images.SetKeyName(3, "")
        Me.IL1.Images.SetKeyName(4, "")
        Me.IL1.Images.SetKeyName(5, "")
        Me.IL1.Images.SetKeyName(6, "")
        Me.IL1.Images.SetKeyName(7, "")
        Me.IL1.Images.SetKeyName(8, "")
        Me.IL1.Images.SetKeyName(9, "")
        Me.IL1.Images.SetKeyName(10, "")
        Me.IL1.Images.SetKeyName(11, "マイピク.ico")
        Me.IL1.Images.SetKeyName(12, "042_r7_c2.gif")
        Me.IL1.Images.SetKeyName(13, "060.gif")
        Me.IL1.Images.SetKeyName(14, "Book_StackOfReportsHS.png")
        Me.IL1.Images.SetKeyName(15, "CopyFolderHS.png")
        Me.IL1.Images.SetKeyName(16, "book_reportHS.png")
        Me.IL1.Images.SetKeyName(17, "Book_openHS.png")
        Me.IL1.Images.SetKeyName(18, "023.gif")
        Me.IL1.Images.SetKeyName(19, "331.gif")
        Me.IL1.Images.SetKeyName(20, "333.gif")
        Me.IL1.Images.SetKeyName(21, "568.gif")
        Me.IL1.Images.SetKeyName(22, "128.gif")
        Me.IL1.Images.SetKeyName(23, "129.gif")
        Me.IL1.Images.SetKeyName(24, "130.gif")
        Me.IL1.Images.SetKeyName(25, "131.gif")
        Me.IL1.Images.SetKeyName(26, "621.gif")
        Me.IL1.Images.SetKeyName(27, "569.gif")
        Me.IL1.Images.SetKeyName(28, "639.gif")
        Me.IL1.Images.SetKeyName(29, "148.gif")
        Me.IL1.Images.SetKeyName(30, "149.gif")
        Me.IL1.Images.SetKeyName(31, "150.gif")
        Me.IL1.Images.SetKeyName(32, "231.gif")
        Me.IL1.Images.SetKeyName(33, "039.png")
        Me.IL1.Images.SetKeyName(34, "670.gif")
        Me.IL1.Images.SetKeyName(35, "621.gif")
        Me.IL1.Images.SetKeyName(36, "621.gif")
        Me.IL1.Images.SetKeyName(37, "376.gif")
        Me.IL1.Images.SetKeyName(38, "377.gif")
        Me.IL1.Images.SetKeyName(39, "372.gif")
        Me.IL1.Images.SetKeyName(40, "373.gif")
        Me.IL1.Images.SetKeyName(41, "616.gif")
        Me.IL1.Images.SetKeyName(42, "616.gif")
        Me.IL1.Images.SetKeyName(43, "021.gif")
        Me.IL1.Images.SetKeyName(44, "148.gif")
        Me.IL1.Images.SetKeyName(45, "148.gif")
        Me.IL1.Images.SetKeyName(46, "570.gif")
        Me.IL1.Images.SetKeyName(47, "569.gif")
        Me.IL1.Images.SetKeyName(48, "620.gif")
        Me.IL1.Images.SetKeyName(49, "620.gif")
        Me.IL1.Images.SetKeyName(50, "571.gif")
        Me.IL1.Images.SetKeyName(51, "572.gif")
        Me.IL1.Images.SetKeyName(52, "564.gif")
        Me.IL1.Images.SetKeyName(53, "564.gif")
        Me.IL1.Images.SetKeyName(54, "617.gif")
        Me.IL1.Images.SetKeyName(55, "617.gif")
        Me.IL1.Images.SetKeyName(56, "525.gif")
        Me.IL1.Images.SetKeyName(57, "ネットワークアイコンICO.ico")
        Me.IL1.Images.SetKeyName(58, "545.gif")
        Me.IL1.Images.SetKeyName(59, "618.gif")
        Me.IL1.Images.SetKeyName(60, "021.gif")
        Me.IL1.Images.SetKeyName(61, "646.gif")
        Me.IL1.Images.SetKeyName(62, "_2012_履歴.gif")
        Me.IL1.Images.SetKeyName(63, "561.gif")
        Me.IL1.Images.SetKeyName(64, "_2104ダウンロード.JPG")
        '
        'TC1
        '
        Me.TC1.Controls.Add(Me.TabPage7)
        Me.TC1.Controls.Add(Me.TabPage8)
        Me.TC1.Controls.Add(Me.TabPage9)
        Me.TC1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TC1.HotTrack = True
        Me.TC1.ImageList = Me.IL3
        Me.TC1.ItemSize = New System.Drawing.Size(64, 27)
        Me.TC1.Location = New System.Drawing.Point(0, 70)
        Me.TC1.Name = "TC1"
        Me.TC1.SelectedIndex = 0
        Me.TC1.Size = New System.Drawing.Size(206, 32)
        Me.TC1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.TC1.TabIndex = 3
        '
        'TabPage7
        '
        Me.TabPage7.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage7.ImageIndex = 0
        Me.TabPage7.Location = New System.Drawing.Point(4, 31)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(198, 0)
        Me.TabPage7.TabIndex = 0
        Me.TabPage7.Text = "フォ..."
        '
        'TabPage8
        '
        Me.TabPage8.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage8.ImageIndex = 1
        Me.TabPage8.Location = New System.Drawing.Point(4, 31)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(198, 0)
        Me.TabPage8.TabIndex = 1
        Me.TabPage8.Text = "お気..."
        '
        'TabPage9
        '
        Me.TabPage9.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage9.ImageIndex = 2
        Me.TabPage9.Location = New System.Drawing.Point(4, 31)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(198, 0)
        Me.TabPage9.TabIndex = 2
        Me.TabPage9.Text = "ｱﾙ..."
        '
        'IL3
        '
        Me.IL3.ImageStream = CType(resources.GetObject("IL3.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.IL3.TransparentColor = System.Drawing.Color.Transparent
        Me.IL3.Images.SetKeyName(0, "567.gif")
        Me.IL3.Images.SetKeyName(1, "566.gif")
        Me.IL3.Images.SetKeyName(2, "130.gif")
        Me.IL3.Images.SetKeyName(3, "_2012強調お気に入り.gif")
        '
        'お気に入りバー
        '
        Me.お気に入りバー.BackColor = System.Drawing.SystemColors.Control
        Me.お気に入りバー.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.お気に入りバー.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.お気に入りバー.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BTN左ツール新規アルバム, Me.BTN左ツールお気に, Me.BTN左ツールフォルダ})
        Me.お気に入りバー.Location = New System.Drawing.Point(0, 24)
        Me.お気に入りバー.Name = "お気に入りバー"
        Me.お気に入りバー.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.お気に入りバー.Size = New System.Drawing.Size(206, 46)
        Me.お気に入りバー.TabIndex = 4
        Me.お気に入りバー.Text = "ToolStrip1"
        '
        'BTN左ツール新規アルバム
        '
        Me.BTN左ツール新規アルバム.Image = My.Resources.Resources._00680
        Me.BTN左ツール新規アルバム.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BTN左ツール新規アルバム.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BTN左ツール新規アルバム.Name = "BTN左ツール新規アルバム"
        Me.BTN左ツール新規アルバム.Size = New System.Drawing.Size(73, 43)
        Me.BTN左ツール新規アルバム.Text = "新規アルバム"
        Me.BTN左ツール新規アルバム.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'BTN左ツールお気に
        '
        Me.BTN左ツールお気に.Image = My.Resources.Resources._637
        Me.BTN左ツールお気に.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BTN左ツールお気に.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BTN左ツールお気に.Name = "BTN左ツールお気に"
        Me.BTN左ツールお気に.Size = New System.Drawing.Size(92, 43)
        Me.BTN左ツールお気に.Text = "新しいお気に入り"
        Me.BTN左ツールお気に.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'BTN左ツールフォルダ
        '
        Me.BTN左ツールフォルダ.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.各種フォルダの登録設定ToolStripMenuItem, Me.ページレイアウト書式ToolStripMenuItem, Me.データToolStripMenuItem2, Me.ToolStripSeparator68, Me.印刷時の広告を消す方法ToolStripMenuItem, Me.ライセンスキーToolStripMenuItem1, Me.ToolStripSeparator35, Me.設定リセットToolStripMenuItem})
        Me.BTN左ツールフォルダ.Image = My.Resources.Resources._2012設定大
        Me.BTN左ツールフォルダ.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BTN左ツールフォルダ.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BTN左ツールフォルダ.Name = "BTN左ツールフォルダ"
        Me.BTN左ツールフォルダ.Size = New System.Drawing.Size(104, 40)
        Me.BTN左ツールフォルダ.Text = "登録・設定・機能"
        Me.BTN左ツールフォルダ.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '各種フォルダの登録設定ToolStripMenuItem
        '
        Me.各種フォルダの登録設定ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSM左コピー先１, Me.TSM左コピー先2, Me.TSM左ボツ箱, Me.ToolStripSeparator36, Me.お気に入りフォルダを登録ToolStripMenuItem, Me.新しいアルバムを登録ToolStripMenuItem, Me.クイック仕分けフォルダを登録ToolStripMenuItem})
        Me.各種フォルダの登録設定ToolStripMenuItem.Image = My.Resources.Resources._2012フォルダ中
        Me.各種フォルダの登録設定ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.各種フォルダの登録設定ToolStripMenuItem.Name = "各種フォルダの登録設定ToolStripMenuItem"
        Me.各種フォルダの登録設定ToolStripMenuItem.Size = New System.Drawing.Size(215, 38)
        Me.各種フォルダの登録設定ToolStripMenuItem.Text = "各種フォルダの登録・設定"
        '
        'TSM左コピー先１
        '
        Me.TSM左コピー先１.Image = My.Resources.Resources._2011フォルダ仕分け
        Me.TSM左コピー先１.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSM左コピー先１.Name = "TSM左コピー先１"
        Me.TSM左コピー先１.Size = New System.Drawing.Size(329, 40)
        Me.TSM左コピー先１.Text = "取込先フォルダ（コピー先１）の場所を変更する"
        '
        'TSM左コピー先2
        '
        Me.TSM左コピー先2.Image = My.Resources.Resources._2011フォルダカレンダー
        Me.TSM左コピー先2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSM左コピー先2.Name = "TSM左コピー先2"
        Me.TSM左コピー先2.Size = New System.Drawing.Size(329, 40)
        Me.TSM左コピー先2.Text = "カレンダーフォルダ（コピー先２）の場所を変更する"
        '
        'TSM左ボツ箱
        '
        Me.TSM左ボツ箱.Image = My.Resources.Resources.ボツ箱_大
        Me.TSM左ボツ箱.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSM左ボツ箱.Name = "TSM左ボツ箱"
        Me.TSM左ボツ箱.Size = New System.Drawing.Size(329, 40)
        Me.TSM左ボツ箱.Text = "[ボツ箱フォルダ]　の作成場所の設定"
        '
        'ToolStripSeparator36
        '
        Me.ToolStripSeparator36.Name = "ToolStripSeparator36"
        Me.ToolStripSeparator36.Size = New System.Drawing.Size(326, 6)
        '
        'お気に入りフォルダを登録ToolStripMenuItem
        '
        Me.お気に入りフォルダを登録ToolStripMenuItem.Image = My.Resources.Resources._637
        Me.お気に入りフォルダを登録ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.お気に入りフォルダを登録ToolStripMenuItem.Name = "お気に入りフォルダを登録ToolStripMenuItem"
        Me.お気に入りフォルダを登録ToolStripMenuItem.Size = New System.Drawing.Size(329, 40)
        Me.お気に入りフォルダを登録ToolStripMenuItem.Text = "お気に入りフォルダを登録"
        '
        '新しいアルバムを登録ToolStripMenuItem
        '
        Me.新しいアルバムを登録ToolStripMenuItem.Image = My.Resources.Resources._00680
        Me.新しいアルバムを登録ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.新しいアルバムを登録ToolStripMenuItem.Name = "新しいアルバムを登録ToolStripMenuItem"
        Me.新しいアルバムを登録ToolStripMenuItem.Size = New System.Drawing.Size(329, 40)
        Me.新しいアルバムを登録ToolStripMenuItem.Text = "新しいアルバムを登録"
        '
        'クイック仕分けフォルダを登録ToolStripMenuItem
        '
        Me.クイック仕分けフォルダを登録ToolStripMenuItem.Image = My.Resources.Resources._643
        Me.クイック仕分けフォルダを登録ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.クイック仕分けフォルダを登録ToolStripMenuItem.Name = "クイック仕分けフォルダを登録ToolStripMenuItem"
        Me.クイック仕分けフォルダを登録ToolStripMenuItem.Size = New System.Drawing.Size(329, 40)
        Me.クイック仕分けフォルダを登録ToolStripMenuItem.Text = "クイック仕分けフォルダを登録"
        '
        'ページレイアウト書式ToolStripMenuItem
        '
        Me.ページレイアウト書式ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.コメント欄のレイアウトフォントToolStripMenuItem, Me.エクセルのひな形ファイルToolStripMenuItem})
        Me.ページレイアウト書式ToolStripMenuItem.Image = My.Resources.Resources._2012レイアウト自作中
        Me.ページレイアウト書式ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ページレイアウト書式ToolStripMenuItem.Name = "ページレイアウト書式ToolStripMenuItem"
        Me.ページレイアウト書式ToolStripMenuItem.Size = New System.Drawing.Size(215, 38)
        Me.ページレイアウト書式ToolStripMenuItem.Text = "ページレイアウト・書式"
        '
        'コメント欄のレイアウトフォントToolStripMenuItem
        '
        Me.コメント欄のレイアウトフォントToolStripMenuItem.Image = My.Resources.Resources._2012レイアウト自作中
        Me.コメント欄のレイアウトフォントToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.コメント欄のレイアウトフォントToolStripMenuItem.Name = "コメント欄のレイアウトフォントToolStripMenuItem"
        Me.コメント欄のレイアウトフォントToolStripMenuItem.Size = New System.Drawing.Size(227, 38)
        Me.コメント欄のレイアウトフォントToolStripMenuItem.Text = "コメント欄のレイアウト、フォント"
        '
        'エクセルのひな形ファイルToolStripMenuItem
        '
        Me.エクセルのひな形ファイルToolStripMenuItem.Image = My.Resources.Resources._2011エクセル
        Me.エクセルのひな形ファイルToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.エクセルのひな形ファイルToolStripMenuItem.Name = "エクセルのひな形ファイルToolStripMenuItem"
        Me.エクセルのひな形ファイルToolStripMenuItem.Size = New System.Drawing.Size(227, 38)
        Me.エクセルのひな形ファイルToolStripMenuItem.Text = "エクセル出力のひな形ファイル"
        '
        'データToolStripMenuItem2
        '
        Me.データToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem20})
        Me.データToolStripMenuItem2.Name = "データToolStripMenuItem2"
        Me.データToolStripMenuItem2.Size = New System.Drawing.Size(215, 38)
        Me.データToolStripMenuItem2.Text = "データ"
        '
        'ToolStripMenuItem20
        '
        Me.ToolStripMenuItem20.Image = My.Resources.Resources._2012PXP削除大
        Me.ToolStripMenuItem20.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem20.Name = "ToolStripMenuItem20"
        Me.ToolStripMenuItem20.Size = New System.Drawing.Size(395, 40)
        Me.ToolStripMenuItem20.Text = "工事写真エクスプローラが自動生成したファイルを一括で削除する"
        '
        'ToolStripSeparator68
        '
        Me.ToolStripSeparator68.Name = "ToolStripSeparator68"
        Me.ToolStripSeparator68.Size = New System.Drawing.Size(212, 6)
        '
        '印刷時の広告を消す方法ToolStripMenuItem
        '
        Me.印刷時の広告を消す方法ToolStripMenuItem.Image = My.Resources.Resources._055
        Me.印刷時の広告を消す方法ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.印刷時の広告を消す方法ToolStripMenuItem.Name = "印刷時の広告を消す方法ToolStripMenuItem"
        Me.印刷時の広告を消す方法ToolStripMenuItem.Size = New System.Drawing.Size(215, 38)
        Me.印刷時の広告を消す方法ToolStripMenuItem.Text = "印刷時の広告を消す方法"
        '
        'ライセンスキーToolStripMenuItem1
        '
        Me.ライセンスキーToolStripMenuItem1.Image = My.Resources.Resources.鍵４
        Me.ライセンスキーToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ライセンスキーToolStripMenuItem1.Name = "ライセンスキーToolStripMenuItem1"
        Me.ライセンスキーToolStripMenuItem1.Size = New System.Drawing.Size(215, 38)
        Me.ライセンスキーToolStripMenuItem1.Text = "ライセンスキー"
        '
        'ToolStripSeparator35
        '
        Me.ToolStripSeparator35.Name = "ToolStripSeparator35"
        Me.ToolStripSeparator35.Size = New System.Drawing.Size(212, 6)
        '
        '設定リセットToolStripMenuItem
        '
        Me.設定リセットToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.設定を初期化するToolStripMenuItem1, Me.ToolStripSeparator54, Me.アプリライセンスキーはどうなるToolStripMenuItem})
        Me.設定リセットToolStripMenuItem.Image = My.Resources.Resources._2010リセットボタン
        Me.設定リセットToolStripMenuItem.Name = "設定リセットToolStripMenuItem"
        Me.設定リセットToolStripMenuItem.Size = New System.Drawing.Size(215, 38)
        Me.設定リセットToolStripMenuItem.Text = "設定をリセット"
        '
        '設定を初期化するToolStripMenuItem1
        '
        Me.設定を初期化するToolStripMenuItem1.Name = "設定を初期化するToolStripMenuItem1"
        Me.設定を初期化するToolStripMenuItem1.Size = New System.Drawing.Size(295, 22)
        Me.設定を初期化するToolStripMenuItem1.Text = "アプリの設定を初期化する"
        '
        'ToolStripSeparator54
        '
        Me.ToolStripSeparator54.Name = "ToolStripSeparator54"
        Me.ToolStripSeparator54.Size = New System.Drawing.Size(292, 6)
        '
        'アプリライセンスキーはどうなるToolStripMenuItem
        '
        Me.アプリライセンスキーはどうなるToolStripMenuItem.Image = My.Resources.Resources._2012鍵
        Me.アプリライセンスキーはどうなるToolStripMenuItem.Name = "アプリライセンスキーはどうなるToolStripMenuItem"
        Me.アプリライセンスキーはどうなるToolStripMenuItem.Size = New System.Drawing.Size(295, 22)
        Me.アプリライセンスキーはどうなるToolStripMenuItem.Text = "リセットしたら登録したライセンスキーはどうなる？"
        '
        'TC2
        '
        Me.TC2.Controls.Add(Me.TabPage1)
        Me.TC2.Controls.Add(Me.TabPage2)
        Me.TC2.Controls.Add(Me.TabPage3)
        Me.TC2.Dock = System.Windows.Forms.DockStyle.Top
        Me.TC2.HotTrack = True
        Me.TC2.ImageList = Me.IL3
        Me.TC2.Location = New System.Drawing.Point(24, 24)
        Me.TC2.Name = "TC2"
        Me.TC2.SelectedIndex = 0
        Me.TC2.Size = New System.Drawing.Size(206, 32)
        Me.TC2.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.ImageIndex = 0
        Me.TabPage1.Location = New System.Drawing.Point(4, 31)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(198, 0)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "フォ..."
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.ImageIndex = 1
        Me.TabPage2.Location = New System.Drawing.Point(4, 31)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(198, 0)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "お気..."
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.ImageIndex = 2
        Me.TabPage3.Location = New System.Drawing.Point(4, 31)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(198, 0)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "本棚"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'IL4
        '
        Me.IL4.ImageStream = CType(resources.GetObject("IL4.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.IL4.TransparentColor = System.Drawing.Color.Transparent
        Me.IL4.Images.SetKeyName(0, "161.gif")
        Me.IL4.Images.SetKeyName(1, "060.gif")
        Me.IL4.Images.SetKeyName(2, "130.gif")
        '
        '段組用マスク
        '
        Me.段組用マスク.AllowDrop = True
        Me.段組用マスク.BackColor = System.Drawing.SystemColors.Control
        Me.段組用マスク.ContextMenuStrip = Me.CMS右パネル
        Me.段組用マスク.Location = New System.Drawing.Point(0, 0)
        Me.段組用マスク.Name = "段組用マスク"
        Me.段組用マスク.Size = New System.Drawing.Size(15, 132)
        Me.段組用マスク.TabIndex = 0
        Me.段組用マスク.Visible = False
        '
        'CMS右パネル
        '
        Me.CMS右パネル.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.CMS右パネル.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ウインドウズのエクスプローラで開くToolStripMenuItem, Me.ToolStripSeparator18, Me.CMS右パネル_ファイル貼り付け, Me.ToolStripSeparator38, Me.CMS右パネル_フォルダ新規作成, Me.CMS右パネル_余白挿入, Me.ToolStripSeparator8, Me.CMS右パネル_プロパ})
        Me.CMS右パネル.Name = "CMS1"
        Me.CMS右パネル.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.CMS右パネル.Size = New System.Drawing.Size(265, 212)
        '
        'ウインドウズのエクスプローラで開くToolStripMenuItem
        '
        Me.ウインドウズのエクスプローラで開くToolStripMenuItem.Image = My.Resources.Resources._2012WINカラー
        Me.ウインドウズのエクスプローラで開くToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ウインドウズのエクスプローラで開くToolStripMenuItem.Name = "ウインドウズのエクスプローラで開くToolStripMenuItem"
        Me.ウインドウズのエクスプローラで開くToolStripMenuItem.Size = New System.Drawing.Size(264, 38)
        Me.ウインドウズのエクスプローラで開くToolStripMenuItem.Text = "ウインドウズでフォルダを開く（別窓）"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(261, 6)
        '
        'CMS右パネル_ファイル貼り付け
        '
        Me.CMS右パネル_ファイル貼り付け.Name = "CMS右パネル_ファイル貼り付け"
        Me.CMS右パネル_ファイル貼り付け.Size = New System.Drawing.Size(264, 38)
        Me.CMS右パネル_ファイル貼り付け.Text = "ファイルを貼り付け"
        '
        'ToolStripSeparator38
        '
        Me.ToolStripSeparator38.Name = "ToolStripSeparator38"
        Me.ToolStripSeparator38.Size = New System.Drawing.Size(261, 6)
        '
        'CMS右パネル_フォルダ新規作成
        '
        Me.CMS右パネル_フォルダ新規作成.Image = My.Resources.Resources._2012フォルダプラス大
        Me.CMS右パネル_フォルダ新規作成.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CMS右パネル_フォルダ新規作成.Name = "CMS右パネル_フォルダ新規作成"
        Me.CMS右パネル_フォルダ新規作成.Size = New System.Drawing.Size(264, 38)
        Me.CMS右パネル_フォルダ新規作成.Text = "新しいフォルダを作成"
        '
        'CMS右パネル_余白挿入
        '
        Me.CMS右パネル_余白挿入.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.余白写真ToolStripMenuItem, Me.ToolStripSeparator48, Me.オリジナル写真の登録ToolStripMenuItem})
        Me.CMS右パネル_余白挿入.Image = My.Resources.Resources._2012余白中
        Me.CMS右パネル_余白挿入.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CMS右パネル_余白挿入.Name = "CMS右パネル_余白挿入"
        Me.CMS右パネル_余白挿入.Size = New System.Drawing.Size(264, 38)
        Me.CMS右パネル_余白挿入.Text = "余白用の写真挿入"
        '
        '余白写真ToolStripMenuItem
        '
        Me.余白写真ToolStripMenuItem.Image = My.Resources.Resources._2012余白小
        Me.余白写真ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.余白写真ToolStripMenuItem.Name = "余白写真ToolStripMenuItem"
        Me.余白写真ToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.余白写真ToolStripMenuItem.Text = "余白写真挿入"
        '
        'ToolStripSeparator48
        '
        Me.ToolStripSeparator48.Name = "ToolStripSeparator48"
        Me.ToolStripSeparator48.Size = New System.Drawing.Size(199, 6)
        '
        'オリジナル写真の登録ToolStripMenuItem
        '
        Me.オリジナル写真の登録ToolStripMenuItem.Image = My.Resources.Resources._2012写真アイコン
        Me.オリジナル写真の登録ToolStripMenuItem.Name = "オリジナル写真の登録ToolStripMenuItem"
        Me.オリジナル写真の登録ToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.オリジナル写真の登録ToolStripMenuItem.Text = "オリジナル余白写真の登録"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(261, 6)
        '
        'CMS右パネル_プロパ
        '
        Me.CMS右パネル_プロパ.Name = "CMS右パネル_プロパ"
        Me.CMS右パネル_プロパ.Size = New System.Drawing.Size(264, 38)
        Me.CMS右パネル_プロパ.Text = "プロパティ"
        '
        'Pn1
        '
        Me.Pn1.AllowDrop = True
        Me.Pn1.AutoScroll = True
        Me.Pn1.BackColor = System.Drawing.Color.White
        Me.Pn1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pn1.ContextMenuStrip = Me.CMS右パネル
        Me.Pn1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pn1.Location = New System.Drawing.Point(69, 250)
        Me.Pn1.Name = "Pn1"
        Me.Pn1.Size = New System.Drawing.Size(1089, 197)
        Me.Pn1.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Location = New System.Drawing.Point(69, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(1089, 397)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "データを読み込んでいます"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IL2
        '
        Me.IL2.ImageStream = CType(resources.GetObject("IL2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.IL2.TransparentColor = System.Drawing.Color.Transparent
        Me.IL2.Images.SetKeyName(0, "016.gif")
        Me.IL2.Images.SetKeyName(1, "015.gif")
        Me.IL2.Images.SetKeyName(2, "031.gif")
        '
        'SB1
        '
        Me.SB1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.SB1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.中止ボタン, Me.プログレスバー, Me.ToolStripStatusLabel1})
        Me.SB1.Location = New System.Drawing.Point(0, 537)
        Me.SB1.Name = "SB1"
        Me.SB1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.SB1.Size = New System.Drawing.Size(1618, 29)
        Me.SB1.TabIndex = 6
        Me.SB1.Text = "StatusStrip1"
        '
        '中止ボタン
        '
        Me.中止ボタン.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.中止ボタン.BorderStyle = System.Windows.Forms.Border3DStyle.RaisedOuter
        Me.中止ボタン.Image = CType(resources.GetObject("中止ボタン.Image"), System.Drawing.Image)
        Me.中止ボタン.Name = "中止ボタン"
        Me.中止ボタン.Size = New System.Drawing.Size(129, 24)
        Me.中止ボタン.Text = "処理をキャンセルする"
        '
        'プログレスバー
        '
        Me.プログレスバー.Name = "プログレスバー"
        Me.プログレスバー.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.プログレスバー.Size = New System.Drawing.Size(200, 23)
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.ToolStripStatusLabel1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(4, 24)
        '
        'CMSアルツリー
        '
        Me.CMSアルツリー.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.CMSアルツリー.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CMSアル_写真帳左BTN, Me.ToolStripSeparator66, Me.親フォルダの登録変更ToolStripMenuItem, Me.CMSアル_並替BTN, Me.ToolStripSeparator47, Me.CMSアル_フォルダ名変更BTN, Me.CMSアル_新規フォルダBTN, Me.CMSアル_フォルダ削除BTN, Me.ToolStripSeparator24, Me.CMSアル_クイック登録BTN0, Me.CMSアル_WIN開くBTN, Me.ToolStripSeparator62, Me.CMSアル_プロパBTN})
        Me.CMSアルツリー.Name = "CMS3"
        Me.CMSアルツリー.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.CMSアルツリー.Size = New System.Drawing.Size(287, 370)
        '
        'CMSアル_写真帳左BTN
        '
        Me.CMSアル_写真帳左BTN.Image = My.Resources.Resources.写真帳_３右
        Me.CMSアル_写真帳左BTN.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CMSアル_写真帳左BTN.Name = "CMSアル_写真帳左BTN"
        Me.CMSアル_写真帳左BTN.Size = New System.Drawing.Size(286, 38)
        Me.CMSアル_写真帳左BTN.Text = "写真帳形式で表示（サブフォルダ含む）"
        '
        'ToolStripSeparator66
        '
        Me.ToolStripSeparator66.Name = "ToolStripSeparator66"
        Me.ToolStripSeparator66.Size = New System.Drawing.Size(283, 6)
        '
        '親フォルダの登録変更ToolStripMenuItem
        '
        Me.親フォルダの登録変更ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CMSアル_親切替BTN, Me.ToolStripMenuItem11})
        Me.親フォルダの登録変更ToolStripMenuItem.Image = My.Resources.Resources._649
        Me.親フォルダの登録変更ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.親フォルダの登録変更ToolStripMenuItem.Name = "親フォルダの登録変更ToolStripMenuItem"
        Me.親フォルダの登録変更ToolStripMenuItem.Size = New System.Drawing.Size(286, 38)
        Me.親フォルダの登録変更ToolStripMenuItem.Text = "親フォルダの登録・変更"
        '
        'CMSアル_親切替BTN
        '
        Me.CMSアル_親切替BTN.Image = My.Resources.Resources._649
        Me.CMSアル_親切替BTN.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CMSアル_親切替BTN.Name = "CMSアル_親切替BTN"
        Me.CMSアル_親切替BTN.Size = New System.Drawing.Size(229, 22)
        Me.CMSアル_親切替BTN.Text = "採用"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Image = My.Resources.Resources._650
        Me.ToolStripMenuItem11.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(229, 22)
        Me.ToolStripMenuItem11.Text = "親フォルダの一括登録、変更"
        '
        'CMSアル_並替BTN
        '
        Me.CMSアル_並替BTN.Image = My.Resources.Resources._635
        Me.CMSアル_並替BTN.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CMSアル_並替BTN.Name = "CMSアル_並替BTN"
        Me.CMSアル_並替BTN.Size = New System.Drawing.Size(286, 38)
        Me.CMSアル_並替BTN.Text = "フォルダ並べ替え"
        '
        'ToolStripSeparator47
        '
        Me.ToolStripSeparator47.Name = "ToolStripSeparator47"
        Me.ToolStripSeparator47.Size = New System.Drawing.Size(283, 6)
        '
        'CMSアル_フォルダ名変更BTN
        '
        Me.CMSアル_フォルダ名変更BTN.Name = "CMSアル_フォルダ名変更BTN"
        Me.CMSアル_フォルダ名変更BTN.Size = New System.Drawing.Size(286, 38)
        Me.CMSアル_フォルダ名変更BTN.Text = "フォルダ名変更"
        '
        'CMSアル_新規フォルダBTN
        '
        Me.CMSアル_新規フォルダBTN.Image = My.Resources.Resources._2012フォルダプラス大
        Me.CMSアル_新規フォルダBTN.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CMSアル_新規フォルダBTN.Name = "CMSアル_新規フォルダBTN"
        Me.CMSアル_新規フォルダBTN.Size = New System.Drawing.Size(286, 38)
        Me.CMSアル_新規フォルダBTN.Text = "フォルダの新規作成"
        '
        'CMSアル_フォルダ削除BTN
        '
        Me.CMSアル_フォルダ削除BTN.Image = My.Resources.Resources.削除_小
        Me.CMSアル_フォルダ削除BTN.Name = "CMSアル_フォルダ削除BTN"
        Me.CMSアル_フォルダ削除BTN.Size = New System.Drawing.Size(286, 38)
        Me.CMSアル_フォルダ削除BTN.Text = "フォルダを削除"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(283, 6)
        '
        'CMSアル_クイック登録BTN0
        '
        Me.CMSアル_クイック登録BTN0.BackColor = System.Drawing.SystemColors.Control
        Me.CMSアル_クイック登録BTN0.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CMSアル_クイック登録BTN1, Me.CMSアル_クイック登録BTN3, Me.ToolStripSeparator10, Me.CMSアル_クイック登録BTN2})
        Me.CMSアル_クイック登録BTN0.Image = CType(resources.GetObject("CMSアル_クイック登録BTN0.Image"), System.Drawing.Image)
        Me.CMSアル_クイック登録BTN0.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CMSアル_クイック登録BTN0.Name = "CMSアル_クイック登録BTN0"
        Me.CMSアル_クイック登録BTN0.Size = New System.Drawing.Size(286, 38)
        Me.CMSアル_クイック登録BTN0.Text = "クイック仕分けボタンの登録・変更"
        '
        'CMSアル_クイック登録BTN1
        '
        Me.CMSアル_クイック登録BTN1.Image = My.Resources.Resources._541
        Me.CMSアル_クイック登録BTN1.Name = "CMSアル_クイック登録BTN1"
        Me.CMSアル_クイック登録BTN1.Size = New System.Drawing.Size(309, 22)
        Me.CMSアル_クイック登録BTN1.Text = "新しいクイック仕分けボタン　の追加"
        '
        'CMSアル_クイック登録BTN3
        '
        Me.CMSアル_クイック登録BTN3.Image = My.Resources.Resources._541
        Me.CMSアル_クイック登録BTN3.Name = "CMSアル_クイック登録BTN3"
        Me.CMSアル_クイック登録BTN3.Size = New System.Drawing.Size(309, 22)
        Me.CMSアル_クイック登録BTN3.Text = "新しいクイック仕分けボタン【固定タイプ】　の追加"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.BackColor = System.Drawing.Color.GreenYellow
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(306, 6)
        '
        'CMSアル_クイック登録BTN2
        '
        Me.CMSアル_クイック登録BTN2.Image = My.Resources.Resources._2010リセットボタン
        Me.CMSアル_クイック登録BTN2.Name = "CMSアル_クイック登録BTN2"
        Me.CMSアル_クイック登録BTN2.Size = New System.Drawing.Size(309, 22)
        Me.CMSアル_クイック登録BTN2.Text = "クイック仕分けボタンを全部リセット"
        '
        'CMSアル_WIN開くBTN
        '
        Me.CMSアル_WIN開くBTN.Image = My.Resources.Resources._2012WINカラー
        Me.CMSアル_WIN開くBTN.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CMSアル_WIN開くBTN.Name = "CMSアル_WIN開くBTN"
        Me.CMSアル_WIN開くBTN.Size = New System.Drawing.Size(286, 38)
        Me.CMSアル_WIN開くBTN.Text = "ウインドウズでフォルダを開く（別窓）"
        '
        'ToolStripSeparator62
        '
        Me.ToolStripSeparator62.Name = "ToolStripSeparator62"
        Me.ToolStripSeparator62.Size = New System.Drawing.Size(283, 6)
        '
        'CMSアル_プロパBTN
        '
        Me.CMSアル_プロパBTN.Name = "CMSアル_プロパBTN"
        Me.CMSアル_プロパBTN.Size = New System.Drawing.Size(286, 38)
        Me.CMSアル_プロパBTN.Text = "フォルダのプロパティ"
        '
        'CMSお気
        '
        Me.CMSお気.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.CMSお気.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CMSお気に_除外, Me.ToolStripSeparator31, Me.CMSお気_WINで開く, Me.ToolStripMenuItem9})
        Me.CMSお気.Name = "CMS3"
        Me.CMSお気.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.CMSお気.Size = New System.Drawing.Size(263, 118)
        '
        'CMSお気に_除外
        '
        Me.CMSお気に_除外.Image = My.Resources.Resources._149
        Me.CMSお気に_除外.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CMSお気に_除外.Name = "CMSお気に_除外"
        Me.CMSお気に_除外.Size = New System.Drawing.Size(262, 36)
        Me.CMSお気に_除外.Text = "お気に入りから除外"
        '
        'ToolStripSeparator31
        '
        Me.ToolStripSeparator31.Name = "ToolStripSeparator31"
        Me.ToolStripSeparator31.Size = New System.Drawing.Size(259, 6)
        '
        'CMSお気_WINで開く
        '
        Me.CMSお気_WINで開く.Image = My.Resources.Resources._2012WINカラー
        Me.CMSお気_WINで開く.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CMSお気_WINで開く.Name = "CMSお気_WINで開く"
        Me.CMSお気_WINで開く.Size = New System.Drawing.Size(262, 36)
        Me.CMSお気_WINで開く.Text = "ウインドウズのフォルダを開く（別窓）"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Image = My.Resources.Resources._2012フォルダプラス大
        Me.ToolStripMenuItem9.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(262, 36)
        Me.ToolStripMenuItem9.Text = "新しいフォルダを作成"
        '
        'CMSフォルダ
        '
        Me.CMSフォルダ.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.CMSフォルダ.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CMSフォルダ_クイックボタン, Me.TSMフォルダを束ねる, Me.CMSフォルダ_写真帳にするボタン左, Me.ToolStripSeparator97, Me.CMSフォルダ_お気追加BTN, Me.CMSフォルダ_アル追加BTN, Me.cmsフォルダ_クイック追加BTN0, Me.ToolStripSeparator96, Me.CMSフォルダ_WINで開く, Me.CMSフォルダ_新規フォルダBTN, Me.CMSフォルダ_名前の変更btn, Me.CMSフォルダ_タイル削除, Me.CMSフォルダ_ノード削除, Me.CMSフォルダ_ボツ箱削除, Me.ToolStripSeparator42, Me.CMSフォルダ_プロパBTN})
        Me.CMSフォルダ.Name = "CMS3"
        Me.CMSフォルダ.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.CMSフォルダ.Size = New System.Drawing.Size(290, 516)
        Me.CMSフォルダ.Text = "パス"
        '
        'CMSフォルダ_クイックボタン
        '
        Me.CMSフォルダ_クイックボタン.BackColor = System.Drawing.Color.PaleGreen
        Me.CMSフォルダ_クイックボタン.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CMSフォルダ_クイックボタン.Image = My.Resources.Resources._634
        Me.CMSフォルダ_クイックボタン.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CMSフォルダ_クイックボタン.Name = "CMSフォルダ_クイックボタン"
        Me.CMSフォルダ_クイックボタン.Size = New System.Drawing.Size(289, 38)
        Me.CMSフォルダ_クイックボタン.Text = "クイック仕分け"
        '
        'TSMフォルダを束ねる
        '
        Me.TSMフォルダを束ねる.Image = My.Resources.Resources._644
        Me.TSMフォルダを束ねる.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSMフォルダを束ねる.Name = "TSMフォルダを束ねる"
        Me.TSMフォルダを束ねる.Size = New System.Drawing.Size(289, 38)
        Me.TSMフォルダを束ねる.Text = "写真やフォルダを束ねる（新しいフォルダ）"
        '
        'CMSフォルダ_写真帳にするボタン左
        '
        Me.CMSフォルダ_写真帳にするボタン左.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CMSフォルダ_写真帳サブ含まず, Me.CMSフォルダ_写真帳サブ含む})
        Me.CMSフォルダ_写真帳にするボタン左.Image = My.Resources.Resources.写真帳_３右
        Me.CMSフォルダ_写真帳にするボタン左.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CMSフォルダ_写真帳にするボタン左.Name = "CMSフォルダ_写真帳にするボタン左"
        Me.CMSフォルダ_写真帳にするボタン左.Size = New System.Drawing.Size(289, 38)
        Me.CMSフォルダ_写真帳にするボタン左.Text = "写真帳形式で表示"
        '
        'CMSフォルダ_写真帳サブ含まず
        '
        Me.CMSフォルダ_写真帳サブ含まず.Image = CType(resources.GetObject("CMSフォルダ_写真帳サブ含まず.Image"), System.Drawing.Image)
        Me.CMSフォルダ_写真帳サブ含まず.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CMSフォルダ_写真帳サブ含まず.Name = "CMSフォルダ_写真帳サブ含まず"
        Me.CMSフォルダ_写真帳サブ含まず.Size = New System.Drawing.Size(276, 30)
        Me.CMSフォルダ_写真帳サブ含まず.Text = "写真帳形式で表示（このフォルダ内）"
        '
        'CMSフォルダ_写真帳サブ含む
        '
        Me.CMSフォルダ_写真帳サブ含む.Image = CType(resources.GetObject("CMSフォルダ_写真帳サブ含む.Image"), System.Drawing.Image)
        Me.CMSフォルダ_写真帳サブ含む.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CMSフォルダ_写真帳サブ含む.Name = "CMSフォルダ_写真帳サブ含む"
        Me.CMSフォルダ_写真帳サブ含む.Size = New System.Drawing.Size(276, 30)
        Me.CMSフォルダ_写真帳サブ含む.Text = "写真帳形式で表示（サブフォルダ含む）"
        '
        'ToolStripSeparator97
        '
        Me.ToolStripSeparator97.Name = "ToolStripSeparator97"
        Me.ToolStripSeparator97.Size = New System.Drawing.Size(286, 6)
        '
        'CMSフォルダ_お気追加BTN
        '
        Me.CMSフォルダ_お気追加BTN.Image = My.Resources.Resources._637
        Me.CMSフォルダ_お気追加BTN.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CMSフォルダ_お気追加BTN.Name = "CMSフォルダ_お気追加BTN"
        Me.CMSフォルダ_お気追加BTN.Size = New System.Drawing.Size(289, 38)
        Me.CMSフォルダ_お気追加BTN.Text = "お気に入りに追加"
        '
        'CMSフォルダ_アル追加BTN
        '
        Me.CMSフォルダ_アル追加BTN.Image = CType(resources.GetObject("CMSフォルダ_アル追加BTN.Image"), System.Drawing.Image)
        Me.CMSフォルダ_アル追加BTN.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CMSフォルダ_アル追加BTN.Name = "CMSフォルダ_アル追加BTN"
        Me.CMSフォルダ_アル追加BTN.Size = New System.Drawing.Size(289, 38)
        Me.CMSフォルダ_アル追加BTN.Text = "本棚に追加（アルバムとして登録）"
        '
        'cmsフォルダ_クイック追加BTN0
        '
        Me.cmsフォルダ_クイック追加BTN0.BackColor = System.Drawing.SystemColors.Control
        Me.cmsフォルダ_クイック追加BTN0.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmsフォルダ_クイック追加BTN1, Me.cmsフォルダ_クイック追加BTN3, Me.ToolStripSeparator6, Me.cmsフォルダ_クイック追加BTN2})
        Me.cmsフォルダ_クイック追加BTN0.Image = CType(resources.GetObject("cmsフォルダ_クイック追加BTN0.Image"), System.Drawing.Image)
        Me.cmsフォルダ_クイック追加BTN0.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmsフォルダ_クイック追加BTN0.Name = "cmsフォルダ_クイック追加BTN0"
        Me.cmsフォルダ_クイック追加BTN0.Size = New System.Drawing.Size(289, 38)
        Me.cmsフォルダ_クイック追加BTN0.Text = "クイック仕分けボタンに追加"
        '
        'cmsフォルダ_クイック追加BTN1
        '
        Me.cmsフォルダ_クイック追加BTN1.Image = My.Resources.Resources._2011プラス
        Me.cmsフォルダ_クイック追加BTN1.Name = "cmsフォルダ_クイック追加BTN1"
        Me.cmsフォルダ_クイック追加BTN1.Size = New System.Drawing.Size(309, 22)
        Me.cmsフォルダ_クイック追加BTN1.Text = "新しいクイック仕分けボタン　の追加"
        '
        'cmsフォルダ_クイック追加BTN3
        '
        Me.cmsフォルダ_クイック追加BTN3.Image = My.Resources.Resources._2011プラス
        Me.cmsフォルダ_クイック追加BTN3.Name = "cmsフォルダ_クイック追加BTN3"
        Me.cmsフォルダ_クイック追加BTN3.Size = New System.Drawing.Size(309, 22)
        Me.cmsフォルダ_クイック追加BTN3.Text = "新しいクイック仕分けボタン【固定タイプ】　の追加"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(306, 6)
        '
        'cmsフォルダ_クイック追加BTN2
        '
        Me.cmsフォルダ_クイック追加BTN2.Image = My.Resources.Resources._2010リセットボタン
        Me.cmsフォルダ_クイック追加BTN2.Name = "cmsフォルダ_クイック追加BTN2"
        Me.cmsフォルダ_クイック追加BTN2.Size = New System.Drawing.Size(309, 22)
        Me.cmsフォルダ_クイック追加BTN2.Text = "ボタンを全部リセット"
        '
        'ToolStripSeparator96
        '
        Me.ToolStripSeparator96.Name = "ToolStripSeparator96"
        Me.ToolStripSeparator96.Size = New System.Drawing.Size(286, 6)
        '
        'CMSフォルダ_WINで開く
        '
        Me.CMSフォルダ_WINで開く.Image = My.Resources.Resources._2012WINカラー
        Me.CMSフォルダ_WINで開く.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CMSフォルダ_WINで開く.Name = "CMSフォルダ_WINで開く"
        Me.CMSフォルダ_WINで開く.Size = New System.Drawing.Size(289, 38)
        Me.CMSフォルダ_WINで開く.Text = "ウインドウズでフォルダを開く（別窓）"
        '
        'CMSフォルダ_新規フォルダBTN
        '
        Me.CMSフォルダ_新規フォルダBTN.Image = My.Resources.Resources._2012フォルダプラス大
        Me.CMSフォルダ_新規フォルダBTN.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CMSフォルダ_新規フォルダBTN.Name = "CMSフォルダ_新規フォルダBTN"
        Me.CMSフォルダ_新規フォルダBTN.Size = New System.Drawing.Size(289, 38)
        Me.CMSフォルダ_新規フォルダBTN.Text = "フォルダ新規作成"
        '
        'CMSフォルダ_名前の変更btn
        '
        Me.CMSフォルダ_名前の変更btn.Name = "CMSフォルダ_名前の変更btn"
        Me.CMSフォルダ_名前の変更btn.Size = New System.Drawing.Size(289, 38)
        Me.CMSフォルダ_名前の変更btn.Text = "フォルダ名の変更　（F2)"
        '
        'CMSフォルダ_タイル削除
        '
        Me.CMSフォルダ_タイル削除.Image = My.Resources.Resources.削除_小
        Me.CMSフォルダ_タイル削除.Name = "CMSフォルダ_タイル削除"
        Me.CMSフォルダ_タイル削除.Size = New System.Drawing.Size(289, 38)
        Me.CMSフォルダ_タイル削除.Text = "フォルダ削除（ボツ箱フォルダに移動）"
        '
        'CMSフォルダ_ノード削除
        '
        Me.CMSフォルダ_ノード削除.Image = My.Resources.Resources.削除_小
        Me.CMSフォルダ_ノード削除.Name = "CMSフォルダ_ノード削除"
        Me.CMSフォルダ_ノード削除.Size = New System.Drawing.Size(289, 38)
        Me.CMSフォルダ_ノード削除.Text = "フォルダ削除（ボツ箱フォルダに移動）"
        '
        'CMSフォルダ_ボツ箱削除
        '
        Me.CMSフォルダ_ボツ箱削除.Image = My.Resources.Resources.削除_小
        Me.CMSフォルダ_ボツ箱削除.Name = "CMSフォルダ_ボツ箱削除"
        Me.CMSフォルダ_ボツ箱削除.Size = New System.Drawing.Size(289, 38)
        Me.CMSフォルダ_ボツ箱削除.Text = "ボツ箱を空にする"
        '
        'ToolStripSeparator42
        '
        Me.ToolStripSeparator42.Name = "ToolStripSeparator42"
        Me.ToolStripSeparator42.Size = New System.Drawing.Size(286, 6)
        '
        'CMSフォルダ_プロパBTN
        '
        Me.CMSフォルダ_プロパBTN.Name = "CMSフォルダ_プロパBTN"
        Me.CMSフォルダ_プロパBTN.Size = New System.Drawing.Size(289, 38)
        Me.CMSフォルダ_プロパBTN.Text = "プロパティ"
        '
        'CMSサム
        '
        Me.CMSサム.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.CMSサム.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripTextBox5, Me.CMSサム_クイックボタン, Me.写真を閲覧するToolStripMenuItem, Me.開くToolStripMenuItem, Me.CMSサム_束ねる, Me.CMSサム_上のフォルダに移動, Me.ToolStripTextBox6, Me.タイトル欄一括入力ToolStripMenuItem, Me.回転ToolStripMenuItem, Me.ToolStripSeparator56, Me.文字欄コピーToolStripMenuItem, Me.文字欄貼付けToolStripMenuItem, Me.ToolStripMenuItem22, Me.ToolStripMenuItem33, Me.ToolStripSeparator17, Me.仕分けToolStripMenuItem, Me.印刷またはデータ出力ToolStripMenuItem, Me.ファイルをコピーToolStripMenuItem, Me.ファイルを削除ToolStripMenuItem, Me.ToolStripSeparator11, Me.プロパティToolStripMenuItem})
        Me.CMSサム.Name = "ContextMenuStrip1"
        Me.CMSサム.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.CMSサム.Size = New System.Drawing.Size(339, 547)
        '
        'ToolStripTextBox5
        '
        Me.ToolStripTextBox5.BackColor = System.Drawing.Color.Black
        Me.ToolStripTextBox5.ForeColor = System.Drawing.Color.White
        Me.ToolStripTextBox5.Name = "ToolStripTextBox5"
        Me.ToolStripTextBox5.Size = New System.Drawing.Size(263, 23)
        Me.ToolStripTextBox5.Text = "仕分けメニュー"
        '
        'CMSサム_クイックボタン
        '
        Me.CMSサム_クイックボタン.BackColor = System.Drawing.Color.PaleGreen
        Me.CMSサム_クイックボタン.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CMSサム_クイックボタン.Image = My.Resources.Resources._2101クイック１
        Me.CMSサム_クイックボタン.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CMSサム_クイックボタン.Name = "CMSサム_クイックボタン"
        Me.CMSサム_クイックボタン.Size = New System.Drawing.Size(338, 30)
        Me.CMSサム_クイックボタン.Text = "クイック仕分け"
        '
        '写真を閲覧するToolStripMenuItem
        '
        Me.写真を閲覧するToolStripMenuItem.Image = CType(resources.GetObject("写真を閲覧するToolStripMenuItem.Image"), System.Drawing.Image)
        Me.写真を閲覧するToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.写真を閲覧するToolStripMenuItem.Name = "写真を閲覧するToolStripMenuItem"
        Me.写真を閲覧するToolStripMenuItem.Size = New System.Drawing.Size(338, 30)
        Me.写真を閲覧するToolStripMenuItem.Text = "写真を見る"
        '
        '開くToolStripMenuItem
        '
        Me.開くToolStripMenuItem.Image = CType(resources.GetObject("開くToolStripMenuItem.Image"), System.Drawing.Image)
        Me.開くToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.開くToolStripMenuItem.Name = "開くToolStripMenuItem"
        Me.開くToolStripMenuItem.Size = New System.Drawing.Size(338, 30)
        Me.開くToolStripMenuItem.Text = "写真を並べて比較する"
        '
        'CMSサム_束ねる
        '
        Me.CMSサム_束ねる.Image = CType(resources.GetObject("CMSサム_束ねる.Image"), System.Drawing.Image)
        Me.CMSサム_束ねる.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CMSサム_束ねる.Name = "CMSサム_束ねる"
        Me.CMSサム_束ねる.Size = New System.Drawing.Size(338, 30)
        Me.CMSサム_束ねる.Text = "写真をたばねる（新しいフォルダ）"
        '
        'CMSサム_上のフォルダに移動
        '
        Me.CMSサム_上のフォルダに移動.Image = CType(resources.GetObject("CMSサム_上のフォルダに移動.Image"), System.Drawing.Image)
        Me.CMSサム_上のフォルダに移動.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CMSサム_上のフォルダに移動.Name = "CMSサム_上のフォルダに移動"
        Me.CMSサム_上のフォルダに移動.Size = New System.Drawing.Size(338, 30)
        Me.CMSサム_上のフォルダに移動.Text = "ひとつ上のフォルダに写真を移動"
        '
        'ToolStripTextBox6
        '
        Me.ToolStripTextBox6.BackColor = System.Drawing.Color.Black
        Me.ToolStripTextBox6.ForeColor = System.Drawing.Color.White
        Me.ToolStripTextBox6.Name = "ToolStripTextBox6"
        Me.ToolStripTextBox6.Size = New System.Drawing.Size(263, 23)
        Me.ToolStripTextBox6.Text = "写真メニュー"
        '
        'タイトル欄一括入力ToolStripMenuItem
        '
        Me.タイトル欄一括入力ToolStripMenuItem.Image = CType(resources.GetObject("タイトル欄一括入力ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.タイトル欄一括入力ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.タイトル欄一括入力ToolStripMenuItem.Name = "タイトル欄一括入力ToolStripMenuItem"
        Me.タイトル欄一括入力ToolStripMenuItem.Size = New System.Drawing.Size(338, 30)
        Me.タイトル欄一括入力ToolStripMenuItem.Text = "文字入力（一括）"
        '
        '回転ToolStripMenuItem
        '
        Me.回転ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem12, Me.ToolStripSeparator40, Me.写真のデータサイズを小さくするToolStripMenuItem, Me.写真の明るさ変更ToolStripMenuItem1, Me.ToolStripSeparator41, Me.右回転ToolStripMenuItem, Me.左回転ToolStripMenuItem, Me.度回転ToolStripMenuItem})
        Me.回転ToolStripMenuItem.Image = My.Resources.Resources._2012メイン画像
        Me.回転ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.回転ToolStripMenuItem.Name = "回転ToolStripMenuItem"
        Me.回転ToolStripMenuItem.ShowShortcutKeys = False
        Me.回転ToolStripMenuItem.Size = New System.Drawing.Size(338, 30)
        Me.回転ToolStripMenuItem.Text = "回転、明るさ、データ縮小、ほか"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem14, Me.ToolStripMenuItem15, Me.ToolStripMenuItem16})
        Me.ToolStripMenuItem12.Image = CType(resources.GetObject("ToolStripMenuItem12.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(304, 38)
        Me.ToolStripMenuItem12.Text = "しるしをつける"
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.Image = CType(resources.GetObject("ToolStripMenuItem14.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(232, 22)
        Me.ToolStripMenuItem14.Text = "みどりマーク（いる写真）"
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.Image = CType(resources.GetObject("ToolStripMenuItem15.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        Me.ToolStripMenuItem15.Size = New System.Drawing.Size(232, 22)
        Me.ToolStripMenuItem15.Text = "あかマーク（いらない写真）フラグ"
        '
        'ToolStripMenuItem16
        '
        Me.ToolStripMenuItem16.Image = CType(resources.GetObject("ToolStripMenuItem16.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem16.Name = "ToolStripMenuItem16"
        Me.ToolStripMenuItem16.Size = New System.Drawing.Size(232, 22)
        Me.ToolStripMenuItem16.Text = "目印を取り消す"
        '
        'ToolStripSeparator40
        '
        Me.ToolStripSeparator40.Name = "ToolStripSeparator40"
        Me.ToolStripSeparator40.Size = New System.Drawing.Size(301, 6)
        '
        '写真のデータサイズを小さくするToolStripMenuItem
        '
        Me.写真のデータサイズを小さくするToolStripMenuItem.Image = My.Resources.Resources._666
        Me.写真のデータサイズを小さくするToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.写真のデータサイズを小さくするToolStripMenuItem.Name = "写真のデータサイズを小さくするToolStripMenuItem"
        Me.写真のデータサイズを小さくするToolStripMenuItem.Size = New System.Drawing.Size(304, 38)
        Me.写真のデータサイズを小さくするToolStripMenuItem.Text = "写真のデータサイズを小さくする（メール向け）"
        '
        '写真の明るさ変更ToolStripMenuItem1
        '
        Me.写真の明るさ変更ToolStripMenuItem1.Image = My.Resources.Resources._2011_点灯
        Me.写真の明るさ変更ToolStripMenuItem1.Name = "写真の明るさ変更ToolStripMenuItem1"
        Me.写真の明るさ変更ToolStripMenuItem1.Size = New System.Drawing.Size(304, 38)
        Me.写真の明るさ変更ToolStripMenuItem1.Text = "写真の明るさ変更"
        '
        'ToolStripSeparator41
        '
        Me.ToolStripSeparator41.Name = "ToolStripSeparator41"
        Me.ToolStripSeparator41.Size = New System.Drawing.Size(301, 6)
        '
        '右回転ToolStripMenuItem
        '
        Me.右回転ToolStripMenuItem.Image = My.Resources.Resources.回転_右
        Me.右回転ToolStripMenuItem.Name = "右回転ToolStripMenuItem"
        Me.右回転ToolStripMenuItem.Size = New System.Drawing.Size(304, 38)
        Me.右回転ToolStripMenuItem.Text = "右回転"
        '
        '左回転ToolStripMenuItem
        '
        Me.左回転ToolStripMenuItem.Image = My.Resources.Resources.回転_左
    End Sub

End Class
