Partial Class FmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FmMain))
        Me.TSMI並べ.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ToolStripMenuItem28.Image = CType(resources.GetObject("ToolStripMenuItem28.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem28.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem28.Name = "ToolStripMenuItem28"
        Me.ToolStripMenuItem28.Size = New System.Drawing.Size(146, 22)
        Me.ToolStripMenuItem28.Text = "ヨコ並べ表示"
        Me.ToolStripMenuItem23.Image = CType(resources.GetObject("ToolStripMenuItem23.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem23.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem23.Name = "ToolStripMenuItem23"
        Me.ToolStripMenuItem23.Size = New System.Drawing.Size(146, 22)
        Me.ToolStripMenuItem23.Text = "タテ並べ表示"
        Me.ToolStripMenuItem24.Image = My.Resources.Resources._612
        Me.ToolStripMenuItem24.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem24.Name = "ToolStripMenuItem24"
        Me.ToolStripMenuItem24.Size = New System.Drawing.Size(146, 22)
        Me.ToolStripMenuItem24.Text = "タテ2段組表示"
        Me.ToolStripMenuItem25.Image = My.Resources.Resources._613
        Me.ToolStripMenuItem25.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem25.Name = "ToolStripMenuItem25"
        Me.ToolStripMenuItem25.Size = New System.Drawing.Size(146, 22)
        Me.ToolStripMenuItem25.Text = "タテ3段組表示"
        Me.ToolStripMenuItem26.Image = My.Resources.Resources._614
        Me.ToolStripMenuItem26.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem26.Name = "ToolStripMenuItem26"
        Me.ToolStripMenuItem26.Size = New System.Drawing.Size(146, 22)
        Me.ToolStripMenuItem26.Text = "タテ4段組表示"
        Me.ToolStripMenuItem27.Image = My.Resources.Resources._615
        Me.ToolStripMenuItem27.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem27.Name = "ToolStripMenuItem27"
        Me.ToolStripMenuItem27.Size = New System.Drawing.Size(146, 22)
        Me.ToolStripMenuItem27.Text = "タテ6段組表示"
        '
        'ToolStripSeparator81
        '
        Me.ToolStripSeparator81.Name = "ToolStripSeparator81"
        Me.ToolStripSeparator81.Size = New System.Drawing.Size(6, 46)
        '
        'T自動回転
        '
        Me.T自動回転.Image = My.Resources.Resources._2210向き自動
        Me.T自動回転.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.T自動回転.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T自動回転.Name = "T自動回転"
        Me.T自動回転.Size = New System.Drawing.Size(81, 43)
        Me.T自動回転.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.T自動回転.ToolTipText = "自動回転機能はテスト中です"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 46)
        '
        'メインバーBTN３大きさ
        '
        Me.メインバーBTN３大きさ.BackColor = System.Drawing.SystemColors.Control
        Me.メインバーBTN３大きさ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.メインバーBTN３大きさ.Name = "メインバーBTN３大きさ"
        Me.メインバーBTN３大きさ.Size = New System.Drawing.Size(48, 43)
        Me.メインバーBTN３大きさ.Text = "大きさ："
        '
        'サイズBTN1
        '
        Me.サイズBTN1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.サイズBTN1.Image = My.Resources.Resources.縮小１
        Me.サイズBTN1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.サイズBTN1.Name = "サイズBTN1"
        Me.サイズBTN1.Size = New System.Drawing.Size(24, 43)
        Me.サイズBTN1.Text = "80×60"
        Me.サイズBTN1.ToolTipText = "60×45"
        '
        'サイズBTN2
        '
        Me.サイズBTN2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.サイズBTN2.Image = My.Resources.Resources.縮小２
        Me.サイズBTN2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.サイズBTN2.Name = "サイズBTN2"
        Me.サイズBTN2.Size = New System.Drawing.Size(24, 43)
        Me.サイズBTN2.Text = "120×90"
        Me.サイズBTN2.ToolTipText = "120×90"
        '
        'サイズBTN3
        '
        Me.サイズBTN3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.サイズBTN3.Image = My.Resources.Resources.縮小３
        Me.サイズBTN3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.サイズBTN3.Name = "サイズBTN3"
        Me.サイズBTN3.Size = New System.Drawing.Size(24, 43)
        Me.サイズBTN3.Text = "180×135"
        Me.サイズBTN3.ToolTipText = "180×135"
        '
        'サイズBTN4
        '
        Me.サイズBTN4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.サイズBTN4.Image = My.Resources.Resources.縮小４
        Me.サイズBTN4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.サイズBTN4.Name = "サイズBTN4"
        Me.サイズBTN4.Size = New System.Drawing.Size(24, 43)
        Me.サイズBTN4.Text = "270×200"
        Me.サイズBTN4.ToolTipText = "240×180"
        '
        'サイズBTN5
        '
        Me.サイズBTN5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.サイズBTN5.Image = My.Resources.Resources.縮小５
        Me.サイズBTN5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.サイズBTN5.Name = "サイズBTN5"
        Me.サイズBTN5.Size = New System.Drawing.Size(24, 43)
        Me.サイズBTN5.Text = "400×300"
        Me.サイズBTN5.ToolTipText = "400×300"
        '
        'サイズBTN6
        '
        Me.サイズBTN6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.サイズBTN6.Image = My.Resources.Resources.縮小７
        Me.サイズBTN6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.サイズBTN6.Name = "サイズBTN6"
        Me.サイズBTN6.Size = New System.Drawing.Size(24, 43)
        Me.サイズBTN6.Text = "600×450"
        Me.サイズBTN6.ToolTipText = "600×450"
        '
        'サイズBTNのピッタリ小４
        '
        Me.サイズBTNのピッタリ小４.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.サイズBTNのピッタリ小４.Image = My.Resources.Resources._2208四分割
        Me.サイズBTNのピッタリ小４.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.サイズBTNのピッタリ小４.Name = "サイズBTNのピッタリ小４"
        Me.サイズBTNのピッタリ小４.Size = New System.Drawing.Size(24, 43)
        Me.サイズBTNのピッタリ小４.Text = "画面４分割"
        '
        'サイズBTNのピッタリ小３
        '
        Me.サイズBTNのピッタリ小３.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.サイズBTNのピッタリ小３.Image = My.Resources.Resources._2012幅ぴったり小３
        Me.サイズBTNのピッタリ小３.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.サイズBTNのピッタリ小３.Name = "サイズBTNのピッタリ小３"
        Me.サイズBTNのピッタリ小３.Size = New System.Drawing.Size(24, 43)
        Me.サイズBTNのピッタリ小３.Text = "画面３分割"
        '
        'サイズBTNのピッタリ小２
        '
        Me.サイズBTNのピッタリ小２.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.サイズBTNのピッタリ小２.Image = My.Resources.Resources._2012幅ぴったり小２
        Me.サイズBTNのピッタリ小２.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.サイズBTNのピッタリ小２.Name = "サイズBTNのピッタリ小２"
        Me.サイズBTNのピッタリ小２.Size = New System.Drawing.Size(24, 43)
        Me.サイズBTNのピッタリ小２.Text = "画面２分割"
        '
        'サイズBTNのピッタリ小１
        '
        Me.サイズBTNのピッタリ小１.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.サイズBTNのピッタリ小１.Image = My.Resources.Resources._2012幅ぴったり小１
        Me.サイズBTNのピッタリ小１.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.サイズBTNのピッタリ小１.Name = "サイズBTNのピッタリ小１"
        Me.サイズBTNのピッタリ小１.Size = New System.Drawing.Size(24, 43)
        Me.サイズBTNのピッタリ小１.Text = "画面いっぱい"
        '
        'ToolStripSeparator83
        '
        Me.ToolStripSeparator83.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator83.Name = "ToolStripSeparator83"
        Me.ToolStripSeparator83.Size = New System.Drawing.Size(6, 46)
        '
        '編集バーBTNの34コンパクト
        '
        Me.編集バーBTNの34コンパクト.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.編集バーBTNの34コンパクト.ForeColor = System.Drawing.Color.Black
        Me.編集バーBTNの34コンパクト.Image = My.Resources.Resources._2101ツールバー大
        Me.編集バーBTNの34コンパクト.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.編集バーBTNの34コンパクト.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.編集バーBTNの34コンパクト.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.編集バーBTNの34コンパクト.Name = "編集バーBTNの34コンパクト"
        Me.編集バーBTNの34コンパクト.Size = New System.Drawing.Size(75, 43)
        Me.編集バーBTNの34コンパクト.Text = "ボタンを小さく"
        Me.編集バーBTNの34コンパクト.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.編集バーBTNの34コンパクト.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator46
        '
        Me.ToolStripSeparator46.Name = "ToolStripSeparator46"
        Me.ToolStripSeparator46.Size = New System.Drawing.Size(6, 46)
        '
        'メインバーのBTN４選択ドロップ
        '
        Me.メインバーのBTN４選択ドロップ.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.すべて選択ToolStripMenuItem1, Me.全写真を選択ToolStripMenuItem, Me.みどりチェックを選択ToolStripMenuItem, Me.赤チェックを選択ToolStripMenuItem, Me.未チェックを選択ToolStripMenuItem, Me.現在の選択外を選択ToolStripMenuItem, Me.ToolStripSeparator98, Me.設定ファイル選択モードToolStripMenuItem})
        Me.メインバーのBTN４選択ドロップ.Image = My.Resources.Resources.写真帳_白
        Me.メインバーのBTN４選択ドロップ.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.メインバーのBTN４選択ドロップ.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.メインバーのBTN４選択ドロップ.Name = "メインバーのBTN４選択ドロップ"
        Me.メインバーのBTN４選択ドロップ.Size = New System.Drawing.Size(32, 43)
        Me.メインバーのBTN４選択ドロップ.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'すべて選択ToolStripMenuItem1
        '
        Me.すべて選択ToolStripMenuItem1.Name = "すべて選択ToolStripMenuItem1"
        Me.すべて選択ToolStripMenuItem1.Size = New System.Drawing.Size(209, 22)
        Me.すべて選択ToolStripMenuItem1.Text = "すべて選択　(Ctrl＋A)"
        '
        '全写真を選択ToolStripMenuItem
        '
        Me.全写真を選択ToolStripMenuItem.Image = My.Resources.Resources.写真帳全部
        Me.全写真を選択ToolStripMenuItem.Name = "全写真を選択ToolStripMenuItem"
        Me.全写真を選択ToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.全写真を選択ToolStripMenuItem.Text = "全写真を選択　"
        '
        'みどりチェックを選択ToolStripMenuItem
        '
        Me.みどりチェックを選択ToolStripMenuItem.Image = My.Resources.Resources.写真帳みどり
        Me.みどりチェックを選択ToolStripMenuItem.Name = "みどりチェックを選択ToolStripMenuItem"
        Me.みどりチェックを選択ToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.みどりチェックを選択ToolStripMenuItem.Text = "みどりチェックを選択"
        '
        '赤チェックを選択ToolStripMenuItem
        '
        Me.赤チェックを選択ToolStripMenuItem.Image = My.Resources.Resources.写真帳_赤
        Me.赤チェックを選択ToolStripMenuItem.Name = "赤チェックを選択ToolStripMenuItem"
        Me.赤チェックを選択ToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.赤チェックを選択ToolStripMenuItem.Text = "赤チェックを選択"
        '
        '未チェックを選択ToolStripMenuItem
        '
        Me.未チェックを選択ToolStripMenuItem.Image = My.Resources.Resources.写真帳_白
        Me.未チェックを選択ToolStripMenuItem.Name = "未チェックを選択ToolStripMenuItem"
        Me.未チェックを選択ToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.未チェックを選択ToolStripMenuItem.Text = "未チェックを選択"
        '
        '現在の選択外を選択ToolStripMenuItem
        '
        Me.現在の選択外を選択ToolStripMenuItem.Name = "現在の選択外を選択ToolStripMenuItem"
        Me.現在の選択外を選択ToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.現在の選択外を選択ToolStripMenuItem.Text = "現在の選択以外を選択"
        '
        'ToolStripSeparator98
        '
        Me.ToolStripSeparator98.Name = "ToolStripSeparator98"
        Me.ToolStripSeparator98.Size = New System.Drawing.Size(206, 6)
        '
        '設定ファイル選択モードToolStripMenuItem
        '
        Me.設定ファイル選択モードToolStripMenuItem.Name = "設定ファイル選択モードToolStripMenuItem"
        Me.設定ファイル選択モードToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.設定ファイル選択モードToolStripMenuItem.Text = "複数ファイル選択モードにする"
        '
        '編集バーBTNの23新フォルダ
        '
        Me.編集バーBTNの23新フォルダ.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.編集バーBTNの23新フォルダ.Image = My.Resources.Resources._2012フォルダプラス大
        Me.編集バーBTNの23新フォルダ.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.編集バーBTNの23新フォルダ.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.編集バーBTNの23新フォルダ.Name = "編集バーBTNの23新フォルダ"
        Me.編集バーBTNの23新フォルダ.Size = New System.Drawing.Size(89, 43)
        Me.編集バーBTNの23新フォルダ.Text = "ﾌｫﾙﾀﾞ新規作成"
        Me.編集バーBTNの23新フォルダ.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.編集バーBTNの23新フォルダ.ToolTipText = "フォルダの新規作成"
        '
        '編集バーBTNの24win開く
        '
        Me.編集バーBTNの24win開く.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.編集バーBTNの24win開く.Image = My.Resources.Resources._2101winで24
        Me.編集バーBTNの24win開く.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.編集バーBTNの24win開く.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.編集バーBTNの24win開く.Name = "編集バーBTNの24win開く"
        Me.編集バーBTNの24win開く.Size = New System.Drawing.Size(61, 43)
        Me.編集バーBTNの24win開く.Text = "Winで開く"
        Me.編集バーBTNの24win開く.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.編集バーBTNの24win開く.ToolTipText = "Windowsのフォルダを開く"
        '
        '上バーヘルプバー
        '
        Me.上バーヘルプバー.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.上バーヘルプバー.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.上バーヘルプバー.ImageScalingSize = New System.Drawing.Size(32, 16)
        Me.上バーヘルプバー.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSBタイトル9メニュー閉じる, Me.ToolStripSeparator12, Me.TSBタイトル8ヘルプ, Me.TSD説明書, Me.ToolStripSeparator53, Me.TSBタイトル7ファイル, Me.ToolStripSeparator2, Me.TSBタイトル６印刷, Me.TSBタイトル５編集, Me.TSBタイトル４文字, Me.TSBタイトル３１仕分け, Me.TSBタイトル２写真帳, Me.TSBタイトル１取込, Me.ToolStripSeparator55, Me.TSBタイトル０ラベル, Me.TSBヘルプ表札})
        Me.上バーヘルプバー.Location = New System.Drawing.Point(0, 0)
        Me.上バーヘルプバー.Name = "上バーヘルプバー"
        Me.上バーヘルプバー.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.上バーヘルプバー.Size = New System.Drawing.Size(1618, 47)
        Me.上バーヘルプバー.TabIndex = 7
        '
        'TSBタイトル9メニュー閉じる
        '
        Me.TSBタイトル9メニュー閉じる.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TSBタイトル9メニュー閉じる.BackColor = System.Drawing.Color.Silver
        Me.TSBタイトル9メニュー閉じる.ForeColor = System.Drawing.Color.Black
        Me.TSBタイトル9メニュー閉じる.Image = My.Resources.Resources._2101ヘルプ閉じる
        Me.TSBタイトル9メニュー閉じる.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSBタイトル9メニュー閉じる.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSBタイトル9メニュー閉じる.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBタイトル9メニュー閉じる.Name = "TSBタイトル9メニュー閉じる"
        Me.TSBタイトル9メニュー閉じる.Size = New System.Drawing.Size(88, 44)
        Me.TSBタイトル9メニュー閉じる.Text = "ヘルプバー閉じる"
        Me.TSBタイトル9メニュー閉じる.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSBタイトル9メニュー閉じる.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 47)
        '
        'TSBタイトル8ヘルプ
        '
        Me.TSBタイトル8ヘルプ.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TSBタイトル8ヘルプ.BackColor = System.Drawing.Color.Transparent
        Me.TSBタイトル8ヘルプ.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.お問い合わせToolStripMenuItem, Me.製品版DL, Me.ToolStripSeparator67, Me.広告を非表示にするにはToolStripMenuItem, Me.ライセンスキーToolStripMenuItem, Me.ToolStripSeparator22, Me.設定初期化ToolStripMenuItem, Me.ToolStripSeparator70, Me.バージョン情報ToolStripMenuItem})
        Me.TSBタイトル8ヘルプ.ForeColor = System.Drawing.Color.Black
        Me.TSBタイトル8ヘルプ.Image = My.Resources.Resources._2012ヘルプ大
        Me.TSBタイトル8ヘルプ.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSBタイトル8ヘルプ.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSBタイトル8ヘルプ.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBタイトル8ヘルプ.Name = "TSBタイトル8ヘルプ"
        Me.TSBタイトル8ヘルプ.Size = New System.Drawing.Size(77, 44)
        Me.TSBタイトル8ヘルプ.Text = "ﾍﾙプ・ﾗｲｾﾝｽ"
        Me.TSBタイトル8ヘルプ.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSBタイトル8ヘルプ.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'お問い合わせToolStripMenuItem
        '
        Me.お問い合わせToolStripMenuItem.Name = "お問い合わせToolStripMenuItem"
        Me.お問い合わせToolStripMenuItem.Size = New System.Drawing.Size(236, 22)
        Me.お問い合わせToolStripMenuItem.Text = "お問い合わせ、ご意見、ご要望"
        '
        '製品版DL
        '
        Me.製品版DL.Name = "製品版DL"
        Me.製品版DL.Size = New System.Drawing.Size(236, 22)
        Me.製品版DL.Text = "最新版をダウンロードする"
        '
        'ToolStripSeparator67
        '
        Me.ToolStripSeparator67.Name = "ToolStripSeparator67"
        Me.ToolStripSeparator67.Size = New System.Drawing.Size(233, 6)
        '
        '広告を非表示にするにはToolStripMenuItem
        '
        Me.広告を非表示にするにはToolStripMenuItem.Name = "広告を非表示にするにはToolStripMenuItem"
        Me.広告を非表示にするにはToolStripMenuItem.Size = New System.Drawing.Size(236, 22)
        Me.広告を非表示にするにはToolStripMenuItem.Text = "広告印字を消す方法"
        '
        'ライセンスキーToolStripMenuItem
        '
        Me.ライセンスキーToolStripMenuItem.Image = My.Resources.Resources.鍵４
        Me.ライセンスキーToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ライセンスキーToolStripMenuItem.Name = "ライセンスキーToolStripMenuItem"
        Me.ライセンスキーToolStripMenuItem.Size = New System.Drawing.Size(236, 22)
        Me.ライセンスキーToolStripMenuItem.Text = "ライセンスキー"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(233, 6)
        '
        '設定初期化ToolStripMenuItem
        '
        Me.設定初期化ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.設定を初期化するToolStripMenuItem})
        Me.設定初期化ToolStripMenuItem.Image = My.Resources.Resources._2010リセットボタン
        Me.設定初期化ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.設定初期化ToolStripMenuItem.Name = "設定初期化ToolStripMenuItem"
        Me.設定初期化ToolStripMenuItem.Size = New System.Drawing.Size(236, 22)
        Me.設定初期化ToolStripMenuItem.Text = "設定初期化"
        '
        '設定を初期化するToolStripMenuItem
        '
        Me.設定を初期化するToolStripMenuItem.Name = "設定を初期化するToolStripMenuItem"
        Me.設定を初期化するToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.設定を初期化するToolStripMenuItem.Text = "設定を初期化する"
        '
        'ToolStripSeparator70
        '
        Me.ToolStripSeparator70.Name = "ToolStripSeparator70"
        Me.ToolStripSeparator70.Size = New System.Drawing.Size(233, 6)
        '
        'バージョン情報ToolStripMenuItem
        '
        Me.バージョン情報ToolStripMenuItem.Name = "バージョン情報ToolStripMenuItem"
        Me.バージョン情報ToolStripMenuItem.Size = New System.Drawing.Size(236, 22)
        Me.バージョン情報ToolStripMenuItem.Text = "バージョン情報"
        '
        'TSD説明書
        '
        Me.TSD説明書.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TSD説明書.BackColor = System.Drawing.Color.Transparent
        Me.TSD説明書.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem39, Me.ToolStripMenuItem41, Me.ToolStripSeparator100, Me.ToolStripMenuItem40})
        Me.TSD説明書.ForeColor = System.Drawing.Color.Black
        Me.TSD説明書.Image = My.Resources.Resources._2011説明書
        Me.TSD説明書.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSD説明書.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSD説明書.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSD説明書.Name = "TSD説明書"
        Me.TSD説明書.Size = New System.Drawing.Size(56, 44)
        Me.TSD説明書.Text = "説明書"
        Me.TSD説明書.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSD説明書.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripMenuItem39
        '
        Me.ToolStripMenuItem39.Name = "ToolStripMenuItem39"
        Me.ToolStripMenuItem39.Size = New System.Drawing.Size(264, 22)
        Me.ToolStripMenuItem39.Text = "基本操作_説明書（旧バージョン）"
        '
        'ToolStripMenuItem41
        '
        Me.ToolStripMenuItem41.Name = "ToolStripMenuItem41"
        Me.ToolStripMenuItem41.Size = New System.Drawing.Size(264, 22)
        Me.ToolStripMenuItem41.Text = "最新版_説明書（何ができるかわかる）"
        '
        'ToolStripSeparator100
        '
        Me.ToolStripSeparator100.Name = "ToolStripSeparator100"
        Me.ToolStripSeparator100.Size = New System.Drawing.Size(261, 6)
        '
        'ToolStripMenuItem40
        '
        Me.ToolStripMenuItem40.Name = "ToolStripMenuItem40"
        Me.ToolStripMenuItem40.Size = New System.Drawing.Size(264, 22)
        Me.ToolStripMenuItem40.Text = "オンライン説明書（旧バージョン）"
        '
        'ToolStripSeparator53
        '
        Me.ToolStripSeparator53.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator53.Name = "ToolStripSeparator53"
        Me.ToolStripSeparator53.Size = New System.Drawing.Size(6, 47)
        '
        'TSBタイトル7ファイル
        '
        Me.TSBタイトル7ファイル.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TSBタイトル7ファイル.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSM強制プレゼン７, Me.ToolStripSeparator92, Me.ファイルの仕組みToolStripMenuItem, Me.ToolStripSeparator86, Me.ファイルやフォルダの登録設定機能ToolStripMenuItem, Me.ライセンスキー登録ToolStripMenuItem, Me.ToolStripSeparator15, Me.写真帳のページレイアウトToolStripMenuItem, Me.ファイルやフォルダの一括削除ToolStripMenuItem})
        Me.TSBタイトル7ファイル.ForeColor = System.Drawing.Color.Black
        Me.TSBタイトル7ファイル.Image = My.Resources.Resources._2012ファイルとフォルダ２
        Me.TSBタイトル7ファイル.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSBタイトル7ファイル.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSBタイトル7ファイル.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBタイトル7ファイル.Name = "TSBタイトル7ファイル"
        Me.TSBタイトル7ファイル.Size = New System.Drawing.Size(79, 44)
        Me.TSBタイトル7ファイル.Text = "データと設定"
        Me.TSBタイトル7ファイル.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSBタイトル7ファイル.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TSM強制プレゼン７
        '
        Me.TSM強制プレゼン７.Image = My.Resources.Resources._548
        Me.TSM強制プレゼン７.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSM強制プレゼン７.Name = "TSM強制プレゼン７"
        Me.TSM強制プレゼン７.Size = New System.Drawing.Size(346, 40)
        Me.TSM強制プレゼン７.Text = "このメニューのPDF"
        '
        'ToolStripSeparator92
        '
        Me.ToolStripSeparator92.Name = "ToolStripSeparator92"
        Me.ToolStripSeparator92.Size = New System.Drawing.Size(343, 6)
        '
        'ファイルの仕組みToolStripMenuItem
        '
        Me.ファイルの仕組みToolStripMenuItem.Image = My.Resources.Resources._2012ヘルプ大
        Me.ファイルの仕組みToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ファイルの仕組みToolStripMenuItem.Name = "ファイルの仕組みToolStripMenuItem"
        Me.ファイルの仕組みToolStripMenuItem.Size = New System.Drawing.Size(346, 40)
        Me.ファイルの仕組みToolStripMenuItem.Text = "工事写真エクスプローラのデータの仕組み"
        '
        'ToolStripSeparator86
        '
        Me.ToolStripSeparator86.Name = "ToolStripSeparator86"
        Me.ToolStripSeparator86.Size = New System.Drawing.Size(343, 6)
        '
        'ファイルやフォルダの登録設定機能ToolStripMenuItem
        '
        Me.ファイルやフォルダの登録設定機能ToolStripMenuItem.Image = My.Resources.Resources._2012設定大
        Me.ファイルやフォルダの登録設定機能ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ファイルやフォルダの登録設定機能ToolStripMenuItem.Name = "ファイルやフォルダの登録設定機能ToolStripMenuItem"
        Me.ファイルやフォルダの登録設定機能ToolStripMenuItem.Size = New System.Drawing.Size(346, 40)
        Me.ファイルやフォルダの登録設定機能ToolStripMenuItem.Text = "登録・設定できること"
        '
        'ライセンスキー登録ToolStripMenuItem
        '
        Me.ライセンスキー登録ToolStripMenuItem.Image = My.Resources.Resources._2012購入中
        Me.ライセンスキー登録ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ライセンスキー登録ToolStripMenuItem.Name = "ライセンスキー登録ToolStripMenuItem"
        Me.ライセンスキー登録ToolStripMenuItem.Size = New System.Drawing.Size(346, 40)
        Me.ライセンスキー登録ToolStripMenuItem.Text = "購入・ライセンスキー登録"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(343, 6)
        '
        '写真帳のページレイアウトToolStripMenuItem
        '
        Me.写真帳のページレイアウトToolStripMenuItem.Image = My.Resources.Resources._2012レイアウト自作中
        Me.写真帳のページレイアウトToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.写真帳のページレイアウトToolStripMenuItem.Name = "写真帳のページレイアウトToolStripMenuItem"
        Me.写真帳のページレイアウトToolStripMenuItem.Size = New System.Drawing.Size(346, 40)
        Me.写真帳のページレイアウトToolStripMenuItem.Text = "ページレイアウトと書式"
        '
        'ファイルやフォルダの一括削除ToolStripMenuItem
        '
        Me.ファイルやフォルダの一括削除ToolStripMenuItem.Image = My.Resources.Resources._2012PXP削除大
        Me.ファイルやフォルダの一括削除ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ファイルやフォルダの一括削除ToolStripMenuItem.Name = "ファイルやフォルダの一括削除ToolStripMenuItem"
        Me.ファイルやフォルダの一括削除ToolStripMenuItem.Size = New System.Drawing.Size(346, 40)
        Me.ファイルやフォルダの一括削除ToolStripMenuItem.Text = "設定ファイルやボツ箱フォルダの一括削除の機能を使う"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 47)
        '
        'TSBタイトル６印刷
        '
        Me.TSBタイトル６印刷.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TSBタイトル６印刷.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSM強制プレゼン６, Me.ToolStripSeparator91, Me.印刷出力ToolStripMenuItem, Me.ライセンスキーを入力して広告を消すToolStripMenuItem, Me.ToolStripSeparator57, Me.ホームページ形式に出力ToolStripMenuItem, Me.PDF形式に保存テスト版ToolStripMenuItem, Me.エクセル形式に出力ToolStripMenuItem, Me.ToolStripSeparator26, Me.電子納品改ざん防止機能ToolStripMenuItem, Me.ToolStripSeparator59})
        Me.TSBタイトル６印刷.ForeColor = System.Drawing.Color.Black
        Me.TSBタイトル６印刷.Image = My.Resources.Resources._2012出力４
        Me.TSBタイトル６印刷.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSBタイトル６印刷.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSBタイトル６印刷.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBタイトル６印刷.Name = "TSBタイトル６印刷"
        Me.TSBタイトル６印刷.Size = New System.Drawing.Size(100, 44)
        Me.TSBタイトル６印刷.Text = "⑥印刷・データ化"
        Me.TSBタイトル６印刷.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSBタイトル６印刷.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TSM強制プレゼン６
        '
        Me.TSM強制プレゼン６.Image = My.Resources.Resources._548
        Me.TSM強制プレゼン６.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSM強制プレゼン６.Name = "TSM強制プレゼン６"
        Me.TSM強制プレゼン６.Size = New System.Drawing.Size(250, 38)
        Me.TSM強制プレゼン６.Text = "このメニューのPDF"
        '
        'ToolStripSeparator91
        '
        Me.ToolStripSeparator91.Name = "ToolStripSeparator91"
        Me.ToolStripSeparator91.Size = New System.Drawing.Size(247, 6)
        '
        '印刷出力ToolStripMenuItem
        '
        Me.印刷出力ToolStripMenuItem.Image = My.Resources.Resources._055
        Me.印刷出力ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.印刷出力ToolStripMenuItem.Name = "印刷出力ToolStripMenuItem"
        Me.印刷出力ToolStripMenuItem.Size = New System.Drawing.Size(250, 38)
        Me.印刷出力ToolStripMenuItem.Text = "印刷出力"
        '
        'ライセンスキーを入力して広告を消すToolStripMenuItem
        '
        Me.ライセンスキーを入力して広告を消すToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ライセンスキーを入力して広告を消すToolStripMenuItem.Name = "ライセンスキーを入力して広告を消すToolStripMenuItem"
        Me.ライセンスキーを入力して広告を消すToolStripMenuItem.Size = New System.Drawing.Size(250, 38)
        Me.ライセンスキーを入力して広告を消すToolStripMenuItem.Text = "印刷時の広告を消す方法"
        '
        'ToolStripSeparator57
        '
        Me.ToolStripSeparator57.Name = "ToolStripSeparator57"
        Me.ToolStripSeparator57.Size = New System.Drawing.Size(247, 6)
        '
        'ホームページ形式に出力ToolStripMenuItem
        '
        Me.ホームページ形式に出力ToolStripMenuItem.Image = CType(resources.GetObject("ホームページ形式に出力ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ホームページ形式に出力ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ホームページ形式に出力ToolStripMenuItem.Name = "ホームページ形式に出力ToolStripMenuItem"
        Me.ホームページ形式に出力ToolStripMenuItem.Size = New System.Drawing.Size(250, 38)
        Me.ホームページ形式に出力ToolStripMenuItem.Text = "ホームページ形式に保存（推奨）"
        '
        'PDF形式に保存テスト版ToolStripMenuItem
        '
        Me.PDF形式に保存テスト版ToolStripMenuItem.Image = My.Resources.Resources._548
        Me.PDF形式に保存テスト版ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.PDF形式に保存テスト版ToolStripMenuItem.Name = "PDF形式に保存テスト版ToolStripMenuItem"
        Me.PDF形式に保存テスト版ToolStripMenuItem.Size = New System.Drawing.Size(250, 38)
        Me.PDF形式に保存テスト版ToolStripMenuItem.Text = "PDFファイルに保存"
        '
        'エクセル形式に出力ToolStripMenuItem
        '
        Me.エクセル形式に出力ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.エクセル保存の説明ToolStripMenuItem, Me.ToolStripSeparator3, Me.エクセル書式の編集ToolStripMenuItem})
        Me.エクセル形式に出力ToolStripMenuItem.Image = My.Resources.Resources._2011エクセル
        Me.エクセル形式に出力ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.エクセル形式に出力ToolStripMenuItem.Name = "エクセル形式に出力ToolStripMenuItem"
        Me.エクセル形式に出力ToolStripMenuItem.Size = New System.Drawing.Size(250, 38)
        Me.エクセル形式に出力ToolStripMenuItem.Text = "エクセルファイルに保存"
        '
        'エクセル保存の説明ToolStripMenuItem
        '
        Me.エクセル保存の説明ToolStripMenuItem.Image = My.Resources.Resources._2012ヘルプ大
        Me.エクセル保存の説明ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.エクセル保存の説明ToolStripMenuItem.Name = "エクセル保存の説明ToolStripMenuItem"
        Me.エクセル保存の説明ToolStripMenuItem.Size = New System.Drawing.Size(221, 32)
        Me.エクセル保存の説明ToolStripMenuItem.Text = "エクセル保存の説明"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(218, 6)
        '
        'エクセル書式の編集ToolStripMenuItem
        '
        Me.エクセル書式の編集ToolStripMenuItem.Image = My.Resources.Resources._2012レイアウト自作中
        Me.エクセル書式の編集ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.エクセル書式の編集ToolStripMenuItem.Name = "エクセル書式の編集ToolStripMenuItem"
        Me.エクセル書式の編集ToolStripMenuItem.Size = New System.Drawing.Size(221, 32)
        Me.エクセル書式の編集ToolStripMenuItem.Text = "ひな形エクセルファイルの編集"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(247, 6)
        '
        '電子納品改ざん防止機能ToolStripMenuItem
        '
        Me.電子納品改ざん防止機能ToolStripMenuItem.Image = My.Resources.Resources._2012悪魔
        Me.電子納品改ざん防止機能ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.電子納品改ざん防止機能ToolStripMenuItem.Name = "電子納品改ざん防止機能ToolStripMenuItem"
        Me.電子納品改ざん防止機能ToolStripMenuItem.Size = New System.Drawing.Size(250, 38)
        Me.電子納品改ざん防止機能ToolStripMenuItem.Text = "電子納品の改ざん防止機能"
        '
        'ToolStripSeparator59
        '
        Me.ToolStripSeparator59.Name = "ToolStripSeparator59"
        Me.ToolStripSeparator59.Size = New System.Drawing.Size(247, 6)
        '
        'TSBタイトル５編集
        '
        Me.TSBタイトル５編集.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TSBタイトル５編集.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSM強制プレゼン５, Me.ToolStripSeparator90, Me.画像編集ToolStripMenuItem, Me.ToolStripMenuItem3, Me.メール向けに画像サイズを縮小するToolStripMenuItem, Me.ToolStripSeparator45, Me.余白写真の利用ToolStripMenuItem, Me.写真の並べ替えToolStripMenuItem1, Me.フォルダの並べ替えToolStripMenuItem})
        Me.TSBタイトル５編集.ForeColor = System.Drawing.Color.Black
        Me.TSBタイトル５編集.Image = My.Resources.Resources._2012図形描画
        Me.TSBタイトル５編集.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSBタイトル５編集.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSBタイトル５編集.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBタイトル５編集.Name = "TSBタイトル５編集"
        Me.TSBタイトル５編集.Size = New System.Drawing.Size(89, 44)
        Me.TSBタイトル５編集.Text = "⑤画像と編集"
        Me.TSBタイトル５編集.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSBタイトル５編集.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TSM強制プレゼン５
        '
        Me.TSM強制プレゼン５.Image = My.Resources.Resources._548
        Me.TSM強制プレゼン５.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSM強制プレゼン５.Name = "TSM強制プレゼン５"
        Me.TSM強制プレゼン５.Size = New System.Drawing.Size(271, 40)
        Me.TSM強制プレゼン５.Text = "このメニューのPDF"
        '
        'ToolStripSeparator90
        '
        Me.ToolStripSeparator90.Name = "ToolStripSeparator90"
        Me.ToolStripSeparator90.Size = New System.Drawing.Size(268, 6)
        '
        '画像編集ToolStripMenuItem
        '
        Me.画像編集ToolStripMenuItem.Image = My.Resources.Resources._2012画像操作
        Me.画像編集ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.画像編集ToolStripMenuItem.Name = "画像編集ToolStripMenuItem"
        Me.画像編集ToolStripMenuItem.Size = New System.Drawing.Size(271, 40)
        Me.画像編集ToolStripMenuItem.Text = "画像編集（回転・トリミング・明るさ）"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Image = My.Resources.Resources._2012図形描画
        Me.ToolStripMenuItem3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(271, 40)
        Me.ToolStripMenuItem3.Text = "図形描画"
        '
        'メール向けに画像サイズを縮小するToolStripMenuItem
        '
        Me.メール向けに画像サイズを縮小するToolStripMenuItem.Image = My.Resources.Resources._666
        Me.メール向けに画像サイズを縮小するToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.メール向けに画像サイズを縮小するToolStripMenuItem.Name = "メール向けに画像サイズを縮小するToolStripMenuItem"
        Me.メール向けに画像サイズを縮小するToolStripMenuItem.Size = New System.Drawing.Size(271, 40)
        Me.メール向けに画像サイズを縮小するToolStripMenuItem.Text = "データサイズを縮小（メール向け）"
        '
        'ToolStripSeparator45
        '
        Me.ToolStripSeparator45.Name = "ToolStripSeparator45"
        Me.ToolStripSeparator45.Size = New System.Drawing.Size(268, 6)
        '
        '余白写真の利用ToolStripMenuItem
        '
        Me.余白写真の利用ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.余白写真を挿入するToolStripMenuItem, Me.ToolStripSeparator14, Me.オリジナル予約写真の登録ToolStripMenuItem})
        Me.余白写真の利用ToolStripMenuItem.Image = My.Resources.Resources._2012余白中
        Me.余白写真の利用ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.余白写真の利用ToolStripMenuItem.Name = "余白写真の利用ToolStripMenuItem"
        Me.余白写真の利用ToolStripMenuItem.Size = New System.Drawing.Size(271, 40)
        Me.余白写真の利用ToolStripMenuItem.Text = "余白写真の利用"
        '
        '余白写真を挿入するToolStripMenuItem
        '
        Me.余白写真を挿入するToolStripMenuItem.Image = My.Resources.Resources._2012余白小
        Me.余白写真を挿入するToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.余白写真を挿入するToolStripMenuItem.Name = "余白写真を挿入するToolStripMenuItem"
        Me.余白写真を挿入するToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.余白写真を挿入するToolStripMenuItem.Text = "余白写真を挿入する"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(199, 6)
        '
        'オリジナル予約写真の登録ToolStripMenuItem
        '
        Me.オリジナル予約写真の登録ToolStripMenuItem.Image = My.Resources.Resources._2012写真アイコン
        Me.オリジナル予約写真の登録ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.オリジナル予約写真の登録ToolStripMenuItem.Name = "オリジナル予約写真の登録ToolStripMenuItem"
        Me.オリジナル予約写真の登録ToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.オリジナル予約写真の登録ToolStripMenuItem.Text = "オリジナル余白写真の登録"
        '
        '写真の並べ替えToolStripMenuItem1
        '
        Me.写真の並べ替えToolStripMenuItem1.Image = My.Resources.Resources._660
        Me.写真の並べ替えToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.写真の並べ替えToolStripMenuItem1.Name = "写真の並べ替えToolStripMenuItem1"
        Me.写真の並べ替えToolStripMenuItem1.Size = New System.Drawing.Size(271, 40)
        Me.写真の並べ替えToolStripMenuItem1.Text = "写真の並べ替え"
        '
        'フォルダの並べ替えToolStripMenuItem
        '
        Me.フォルダの並べ替えToolStripMenuItem.Image = My.Resources.Resources._635
        Me.フォルダの並べ替えToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.フォルダの並べ替えToolStripMenuItem.Name = "フォルダの並べ替えToolStripMenuItem"
        Me.フォルダの並べ替えToolStripMenuItem.Size = New System.Drawing.Size(271, 40)
        Me.フォルダの並べ替えToolStripMenuItem.Text = "フォルダの並べ替え"
        '
        'TSBタイトル４文字
        '
        Me.TSBタイトル４文字.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TSBタイトル４文字.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSM強制プレゼン４, Me.ToolStripSeparator93, Me.文字を入力するToolStripMenuItem, Me.ToolStripSeparator28, Me.文字のコピー貼付けToolStripMenuItem, Me.たくさんの写真に文字を一括入力するToolStripMenuItem, Me.よく使う文字を登録するToolStripMenuItem, Me.フォルダ名をコメント欄に表示ToolStripMenuItem, Me.写真に連番を記入ToolStripMenuItem, Me.ToolStripSeparator73, Me.文字に着色するToolStripMenuItem, Me.文字のサイズ変更ToolStripMenuItem, Me.ToolStripMenuItem36, Me.文字データの保存方式ToolStripMenuItem})
        Me.TSBタイトル４文字.ForeColor = System.Drawing.Color.Black
        Me.TSBタイトル４文字.Image = My.Resources.Resources._2101文字記入２
        Me.TSBタイトル４文字.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSBタイトル４文字.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSBタイトル４文字.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBタイトル４文字.Name = "TSBタイトル４文字"
        Me.TSBタイトル４文字.Size = New System.Drawing.Size(79, 44)
        Me.TSBタイトル４文字.Text = "④文字入れ"
        Me.TSBタイトル４文字.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSBタイトル４文字.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TSM強制プレゼン４
        '
        Me.TSM強制プレゼン４.Image = My.Resources.Resources._548
        Me.TSM強制プレゼン４.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSM強制プレゼン４.Name = "TSM強制プレゼン４"
        Me.TSM強制プレゼン４.Size = New System.Drawing.Size(263, 40)
        Me.TSM強制プレゼン４.Text = "このメニューのPDF"
        '
        'ToolStripSeparator93
        '
        Me.ToolStripSeparator93.Name = "ToolStripSeparator93"
        Me.ToolStripSeparator93.Size = New System.Drawing.Size(260, 6)
        '
        '文字を入力するToolStripMenuItem
        '
        Me.文字を入力するToolStripMenuItem.Image = My.Resources.Resources._2012文字２大
        Me.文字を入力するToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.文字を入力するToolStripMenuItem.Name = "文字を入力するToolStripMenuItem"
        Me.文字を入力するToolStripMenuItem.Size = New System.Drawing.Size(263, 40)
        Me.文字を入力するToolStripMenuItem.Text = "文字を効率的に入力する"
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(260, 6)
        '
        '文字のコピー貼付けToolStripMenuItem
        '
        Me.文字のコピー貼付けToolStripMenuItem.Image = My.Resources.Resources._2101文字コピペ２
        Me.文字のコピー貼付けToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.文字のコピー貼付けToolStripMenuItem.Name = "文字のコピー貼付けToolStripMenuItem"
        Me.文字のコピー貼付けToolStripMenuItem.Size = New System.Drawing.Size(263, 40)
        Me.文字のコピー貼付けToolStripMenuItem.Text = "コメント欄、文字のコピー貼付け"
        '
        'たくさんの写真に文字を一括入力するToolStripMenuItem
        '
        Me.たくさんの写真に文字を一括入力するToolStripMenuItem.Image = My.Resources.Resources._629
        Me.たくさんの写真に文字を一括入力するToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.たくさんの写真に文字を一括入力するToolStripMenuItem.Name = "たくさんの写真に文字を一括入力するToolStripMenuItem"
        Me.たくさんの写真に文字を一括入力するToolStripMenuItem.Size = New System.Drawing.Size(263, 40)
        Me.たくさんの写真に文字を一括入力するToolStripMenuItem.Text = "複数の写真に文字を一括入力する"
        '
        'よく使う文字を登録するToolStripMenuItem
        '
        Me.よく使う文字を登録するToolStripMenuItem.Image = My.Resources.Resources._2012よく使う文字2
        Me.よく使う文字を登録するToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.よく使う文字を登録するToolStripMenuItem.Name = "よく使う文字を登録するToolStripMenuItem"
        Me.よく使う文字を登録するToolStripMenuItem.Size = New System.Drawing.Size(263, 40)
        Me.よく使う文字を登録するToolStripMenuItem.Text = "よく使う文字を登録する"
        '
        'フォルダ名をコメント欄に表示ToolStripMenuItem
        '
        Me.フォルダ名をコメント欄に表示ToolStripMenuItem.Image = My.Resources.Resources._528
        Me.フォルダ名をコメント欄に表示ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.フォルダ名をコメント欄に表示ToolStripMenuItem.Name = "フォルダ名をコメント欄に表示ToolStripMenuItem"
        Me.フォルダ名をコメント欄に表示ToolStripMenuItem.Size = New System.Drawing.Size(263, 40)
        Me.フォルダ名をコメント欄に表示ToolStripMenuItem.Text = "フォルダ名をコメント欄に表示"
        '
        '写真に連番を記入ToolStripMenuItem
        '
        Me.写真に連番を記入ToolStripMenuItem.Image = My.Resources.Resources._2012連番
        Me.写真に連番を記入ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.写真に連番を記入ToolStripMenuItem.Name = "写真に連番を記入ToolStripMenuItem"
        Me.写真に連番を記入ToolStripMenuItem.Size = New System.Drawing.Size(263, 40)
        Me.写真に連番を記入ToolStripMenuItem.Text = "連番ほか、いろいろ記入"
        '
        'ToolStripSeparator73
        '
        Me.ToolStripSeparator73.Name = "ToolStripSeparator73"
        Me.ToolStripSeparator73.Size = New System.Drawing.Size(260, 6)
        '
        '文字に着色するToolStripMenuItem
        '
        Me.文字に着色するToolStripMenuItem.Image = My.Resources.Resources.色_文字
        Me.文字に着色するToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.文字に着色するToolStripMenuItem.Name = "文字に着色するToolStripMenuItem"
        Me.文字に着色するToolStripMenuItem.Size = New System.Drawing.Size(263, 40)
        Me.文字に着色するToolStripMenuItem.Text = "文字色の変更"
        '
        '文字のサイズ変更ToolStripMenuItem
        '
        Me.文字のサイズ変更ToolStripMenuItem.Image = My.Resources.Resources.FontDialogHS
        Me.文字のサイズ変更ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.文字のサイズ変更ToolStripMenuItem.Name = "文字のサイズ変更ToolStripMenuItem"
        Me.文字のサイズ変更ToolStripMenuItem.Size = New System.Drawing.Size(263, 40)
        Me.文字のサイズ変更ToolStripMenuItem.Text = "文字のサイズ変更"
        '
        'ToolStripMenuItem36
        '
        Me.ToolStripMenuItem36.Image = My.Resources.Resources._624
        Me.ToolStripMenuItem36.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem36.Name = "ToolStripMenuItem36"
        Me.ToolStripMenuItem36.Size = New System.Drawing.Size(263, 40)
        Me.ToolStripMenuItem36.Text = "文字の　「フォント」　設定"
        '
        '文字データの保存方式ToolStripMenuItem
        '
        Me.文字データの保存方式ToolStripMenuItem.Image = My.Resources.Resources._2012レイアウト自作中
        Me.文字データの保存方式ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.文字データの保存方式ToolStripMenuItem.Name = "文字データの保存方式ToolStripMenuItem"
        Me.文字データの保存方式ToolStripMenuItem.Size = New System.Drawing.Size(263, 40)
        Me.文字データの保存方式ToolStripMenuItem.Text = "コメント欄のページレイアウト"
        '
        'TSBタイトル３１仕分け
        '
        Me.TSBタイトル３１仕分け.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TSBタイトル３１仕分け.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSM強制プレゼン３, Me.ToolStripSeparator88, Me.写真を要領よく閲覧するToolStripMenuItem, Me.似た写真を並べて比較するToolStripMenuItem, Me.削除したファイルを復元するToolStripMenuItem, Me.束ねる機能を使うToolStripMenuItem, Me.フォルダツリーを使うToolStripMenuItem, Me.ToolStripMenuItem10, Me.ここに戻る機能ToolStripMenuItem, Me.クイック仕分けボタンを使うToolStripMenuItem, Me.クイック仕分けボタンを使うToolStripMenuItem1, Me.アドレスに直接入力するToolStripMenuItem, Me.ToolStripSeparator20, Me.写真の並べ替えToolStripMenuItem, Me.ToolStripSeparator99, Me.ネットワーク上で利用するToolStripMenuItem})
        Me.TSBタイトル３１仕分け.ForeColor = System.Drawing.Color.Black
        Me.TSBタイトル３１仕分け.Image = My.Resources.Resources._2101ヘルプバー仕分け新
        Me.TSBタイトル３１仕分け.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSBタイトル３１仕分け.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSBタイトル３１仕分け.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBタイトル３１仕分け.Name = "TSBタイトル３１仕分け"
        Me.TSBタイトル３１仕分け.Size = New System.Drawing.Size(89, 44)
        Me.TSBタイトル３１仕分け.Text = "③ﾌｧｲﾙ仕分け"
        Me.TSBタイトル３１仕分け.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSBタイトル３１仕分け.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TSM強制プレゼン３
        '
        Me.TSM強制プレゼン３.Image = My.Resources.Resources._548
        Me.TSM強制プレゼン３.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSM強制プレゼン３.Name = "TSM強制プレゼン３"
        Me.TSM強制プレゼン３.Size = New System.Drawing.Size(233, 40)
        Me.TSM強制プレゼン３.Text = "このメニューのPDF"
        '
        'ToolStripSeparator88
        '
        Me.ToolStripSeparator88.Name = "ToolStripSeparator88"
        Me.ToolStripSeparator88.Size = New System.Drawing.Size(230, 6)
        '
        '写真を要領よく閲覧するToolStripMenuItem
        '
        Me.写真を要領よく閲覧するToolStripMenuItem.Image = My.Resources.Resources._640
        Me.写真を要領よく閲覧するToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.写真を要領よく閲覧するToolStripMenuItem.Name = "写真を要領よく閲覧するToolStripMenuItem"
        Me.写真を要領よく閲覧するToolStripMenuItem.Size = New System.Drawing.Size(233, 40)
        Me.写真を要領よく閲覧するToolStripMenuItem.Text = "縮小画像を見やすく表示"
        '
        '似た写真を並べて比較するToolStripMenuItem
        '
        Me.似た写真を並べて比較するToolStripMenuItem.Image = CType(resources.GetObject("似た写真を並べて比較するToolStripMenuItem.Image"), System.Drawing.Image)
        Me.似た写真を並べて比較するToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.似た写真を並べて比較するToolStripMenuItem.Name = "似た写真を並べて比較するToolStripMenuItem"
        Me.似た写真を並べて比較するToolStripMenuItem.Size = New System.Drawing.Size(233, 40)
        Me.似た写真を並べて比較するToolStripMenuItem.Text = "似た写真を並べて比べる"
        '
        '削除したファイルを復元するToolStripMenuItem
        '
        Me.削除したファイルを復元するToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.削除の仕組みの説明ToolStripMenuItem, Me.ToolStripSeparator5, Me.ボツ箱フォルダの場所の設定ToolStripMenuItem, Me.ボツ箱フォルダの一括削除ToolStripMenuItem})
        Me.削除したファイルを復元するToolStripMenuItem.Image = My.Resources.Resources.ボツ箱_中
        Me.削除したファイルを復元するToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.削除したファイルを復元するToolStripMenuItem.Name = "削除したファイルを復元するToolStripMenuItem"
        Me.削除したファイルを復元するToolStripMenuItem.Size = New System.Drawing.Size(233, 40)
        Me.削除したファイルを復元するToolStripMenuItem.Text = "「削除」　の上手な使い方"
        '
        '削除の仕組みの説明ToolStripMenuItem
        '
        Me.削除の仕組みの説明ToolStripMenuItem.Image = My.Resources.Resources._2012ヘルプ大
        Me.削除の仕組みの説明ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.削除の仕組みの説明ToolStripMenuItem.Name = "削除の仕組みの説明ToolStripMenuItem"
        Me.削除の仕組みの説明ToolStripMenuItem.Size = New System.Drawing.Size(225, 40)
        Me.削除の仕組みの説明ToolStripMenuItem.Text = "削除の仕組みの説明"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(222, 6)
        '
        'ボツ箱フォルダの場所の設定ToolStripMenuItem
        '
        Me.ボツ箱フォルダの場所の設定ToolStripMenuItem.Image = My.Resources.Resources.ボツ箱_中
        Me.ボツ箱フォルダの場所の設定ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ボツ箱フォルダの場所の設定ToolStripMenuItem.Name = "ボツ箱フォルダの場所の設定ToolStripMenuItem"
        Me.ボツ箱フォルダの場所の設定ToolStripMenuItem.Size = New System.Drawing.Size(225, 40)
        Me.ボツ箱フォルダの場所の設定ToolStripMenuItem.Text = "ボツ箱フォルダの場所の設定"
        '
        'ボツ箱フォルダの一括削除ToolStripMenuItem
        '
        Me.ボツ箱フォルダの一括削除ToolStripMenuItem.Image = My.Resources.Resources._2012PXP削除大
        Me.ボツ箱フォルダの一括削除ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ボツ箱フォルダの一括削除ToolStripMenuItem.Name = "ボツ箱フォルダの一括削除ToolStripMenuItem"
        Me.ボツ箱フォルダの一括削除ToolStripMenuItem.Size = New System.Drawing.Size(225, 40)
        Me.ボツ箱フォルダの一括削除ToolStripMenuItem.Text = "ボツ箱フォルダの一括削除"
        '
        '束ねる機能を使うToolStripMenuItem
        '
        Me.束ねる機能を使うToolStripMenuItem.Image = My.Resources.Resources._644
        Me.束ねる機能を使うToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.束ねる機能を使うToolStripMenuItem.Name = "束ねる機能を使うToolStripMenuItem"
        Me.束ねる機能を使うToolStripMenuItem.Size = New System.Drawing.Size(233, 40)
        Me.束ねる機能を使うToolStripMenuItem.Text = "写真を「束ねる」機能　を使う"
        '
        'フォルダツリーを使うToolStripMenuItem
        '
        Me.フォルダツリーを使うToolStripMenuItem.Image = My.Resources.Resources.フォルダ以下写真帳_緑
        Me.フォルダツリーを使うToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.フォルダツリーを使うToolStripMenuItem.Name = "フォルダツリーを使うToolStripMenuItem"
        Me.フォルダツリーを使うToolStripMenuItem.Size = New System.Drawing.Size(233, 40)
        Me.フォルダツリーを使うToolStripMenuItem.Text = "「フォルダツリー」　を使う"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Image = My.Resources.Resources._637
        Me.ToolStripMenuItem10.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(233, 40)
        Me.ToolStripMenuItem10.Text = "「お気に入りツリー」　を使う"
        '
        'ここに戻る機能ToolStripMenuItem
        '
        Me.ここに戻る機能ToolStripMenuItem.Image = My.Resources.Resources._2012旗上げ中
        Me.ここに戻る機能ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ここに戻る機能ToolStripMenuItem.Name = "ここに戻る機能ToolStripMenuItem"
        Me.ここに戻る機能ToolStripMenuItem.Size = New System.Drawing.Size(233, 40)
        Me.ここに戻る機能ToolStripMenuItem.Text = "「ここに戻る」ボタン　を使う"
        '
        'クイック仕分けボタンを使うToolStripMenuItem
        '
        Me.クイック仕分けボタンを使うToolStripMenuItem.Image = My.Resources.Resources._582
        Me.クイック仕分けボタンを使うToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.クイック仕分けボタンを使うToolStripMenuItem.Name = "クイック仕分けボタンを使うToolStripMenuItem"
        Me.クイック仕分けボタンを使うToolStripMenuItem.Size = New System.Drawing.Size(233, 40)
        Me.クイック仕分けボタンを使うToolStripMenuItem.Text = "クイック仕分けボタン　を使う"
        '
        'クイック仕分けボタンを使うToolStripMenuItem1
        '
        Me.クイック仕分けボタンを使うToolStripMenuItem1.Image = My.Resources.Resources._2011_時計
        Me.クイック仕分けボタンを使うToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.クイック仕分けボタンを使うToolStripMenuItem1.Name = "クイック仕分けボタンを使うToolStripMenuItem1"
        Me.クイック仕分けボタンを使うToolStripMenuItem1.Size = New System.Drawing.Size(233, 40)
        Me.クイック仕分けボタンを使うToolStripMenuItem1.Text = "「閲覧履歴」　を使う"
        '
        'アドレスに直接入力するToolStripMenuItem
        '
        Me.アドレスに直接入力するToolStripMenuItem.Image = My.Resources.Resources._2012移動小
        Me.アドレスに直接入力するToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.アドレスに直接入力するToolStripMenuItem.Name = "アドレスに直接入力するToolStripMenuItem"
        Me.アドレスに直接入力するToolStripMenuItem.Size = New System.Drawing.Size(233, 40)
        Me.アドレスに直接入力するToolStripMenuItem.Text = "アドレスバーに直接入力する"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(230, 6)
        '
        '写真の並べ替えToolStripMenuItem
        '
        Me.写真の並べ替えToolStripMenuItem.Image = My.Resources.Resources._660
        Me.写真の並べ替えToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.写真の並べ替えToolStripMenuItem.Name = "写真の並べ替えToolStripMenuItem"
        Me.写真の並べ替えToolStripMenuItem.Size = New System.Drawing.Size(233, 40)
        Me.写真の並べ替えToolStripMenuItem.Text = "写真・フォルダの並べ替え"
        '
        'ToolStripSeparator99
        '
        Me.ToolStripSeparator99.Name = "ToolStripSeparator99"
        Me.ToolStripSeparator99.Size = New System.Drawing.Size(230, 6)
        '
        'ネットワーク上で利用するToolStripMenuItem
        '
        Me.ネットワーク上で利用するToolStripMenuItem.BackColor = System.Drawing.Color.GreenYellow
        Me.ネットワーク上で利用するToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator89, Me.データを共有して利用するToolStripMenuItem, Me.ネットワーク上のフォルダを見るToolStripMenuItem, Me.クラウド上のフォルダを利用するToolStripMenuItem})
        Me.ネットワーク上で利用するToolStripMenuItem.Image = My.Resources.Resources._2012社内ラン中
        Me.ネットワーク上で利用するToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ネットワーク上で利用するToolStripMenuItem.Name = "ネットワーク上で利用するToolStripMenuItem"
        Me.ネットワーク上で利用するToolStripMenuItem.Size = New System.Drawing.Size(233, 40)
        Me.ネットワーク上で利用するToolStripMenuItem.Text = "ネットワークで　データを共有"
        '
        'ToolStripSeparator89
        '
        Me.ToolStripSeparator89.Name = "ToolStripSeparator89"
        Me.ToolStripSeparator89.Size = New System.Drawing.Size(241, 6)
        '
        'データを共有して利用するToolStripMenuItem
        '
        Me.データを共有して利用するToolStripMenuItem.Image = My.Resources.Resources._2012共有フォルダ中
        Me.データを共有して利用するToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.データを共有して利用するToolStripMenuItem.Name = "データを共有して利用するToolStripMenuItem"
        Me.データを共有して利用するToolStripMenuItem.Size = New System.Drawing.Size(244, 40)
        Me.データを共有して利用するToolStripMenuItem.Text = "共有フォルダ　のデータを使う"
        '
        'ネットワーク上のフォルダを見るToolStripMenuItem
        '
        Me.ネットワーク上のフォルダを見るToolStripMenuItem.Image = My.Resources.Resources._2012社内ラン中
        Me.ネットワーク上のフォルダを見るToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ネットワーク上のフォルダを見るToolStripMenuItem.Name = "ネットワーク上のフォルダを見るToolStripMenuItem"
        Me.ネットワーク上のフォルダを見るToolStripMenuItem.Size = New System.Drawing.Size(244, 40)
        Me.ネットワーク上のフォルダを見るToolStripMenuItem.Text = "社内ネットワーク　のデータを使う"
        '
        'クラウド上のフォルダを利用するToolStripMenuItem
        '
        Me.クラウド上のフォルダを利用するToolStripMenuItem.Image = My.Resources.Resources._2012クラウド中
    End Sub
End Class
