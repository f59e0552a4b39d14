Partial Class FmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FmMain))
        Me.編集ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.進むToolStripMenuItem, Me.元に戻すToolStripMenuItem, Me.ToolStripSeparator27, Me.切り取りToolStripMenuItem, Me.コピーToolStripMenuItem, Me.貼り付けToolStripMenuItem, Me.削除ToolStripMenuItem, Me.ToolStripSeparator30, Me.すべて選択ToolStripMenuItem})
        Me.編集ToolStripMenuItem.Name = "編集ToolStripMenuItem"
        Me.編集ToolStripMenuItem.Size = New System.Drawing.Size(108, 22)
        Me.編集ToolStripMenuItem.Text = "編集"
        '
        '進むToolStripMenuItem
        '
        Me.進むToolStripMenuItem.Name = "進むToolStripMenuItem"
        Me.進むToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.進むToolStripMenuItem.Text = "やり直す"
        '
        '元に戻すToolStripMenuItem
        '
        Me.元に戻すToolStripMenuItem.Name = "元に戻すToolStripMenuItem"
        Me.元に戻すToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.元に戻すToolStripMenuItem.Text = "元に戻す"
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(124, 6)
        '
        '切り取りToolStripMenuItem
        '
        Me.切り取りToolStripMenuItem.Name = "切り取りToolStripMenuItem"
        Me.切り取りToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.切り取りToolStripMenuItem.Text = "切り取り"
        '
        'コピーToolStripMenuItem
        '
        Me.コピーToolStripMenuItem.Name = "コピーToolStripMenuItem"
        Me.コピーToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.コピーToolStripMenuItem.Text = "コピー"
        '
        '貼り付けToolStripMenuItem
        '
        Me.貼り付けToolStripMenuItem.Name = "貼り付けToolStripMenuItem"
        Me.貼り付けToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.貼り付けToolStripMenuItem.Text = "貼り付け"
        '
        '削除ToolStripMenuItem
        '
        Me.削除ToolStripMenuItem.Name = "削除ToolStripMenuItem"
        Me.削除ToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.削除ToolStripMenuItem.Text = "削除"
        '
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        Me.ToolStripSeparator30.Size = New System.Drawing.Size(124, 6)
        '
        'すべて選択ToolStripMenuItem
        '
        Me.すべて選択ToolStripMenuItem.Name = "すべて選択ToolStripMenuItem"
        Me.すべて選択ToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.すべて選択ToolStripMenuItem.Text = "すべて選択"
        '
        '表示ToolStripMenuItem
        '
        Me.表示ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.縮小画像の大きさToolStripMenuItem, Me.ToolStripSeparator82, Me.表示モードToolStripMenuItem, Me.シンプルモードを終了するToolStripMenuItem})
        Me.表示ToolStripMenuItem.Name = "表示ToolStripMenuItem"
        Me.表示ToolStripMenuItem.Size = New System.Drawing.Size(108, 22)
        Me.表示ToolStripMenuItem.Text = "表示"
        '
        '縮小画像の大きさToolStripMenuItem
        '
        Me.縮小画像の大きさToolStripMenuItem.Name = "縮小画像の大きさToolStripMenuItem"
        Me.縮小画像の大きさToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.縮小画像の大きさToolStripMenuItem.Text = "縮小画像（サムネイル）の表示設定"
        '
        'ToolStripSeparator82
        '
        Me.ToolStripSeparator82.Name = "ToolStripSeparator82"
        Me.ToolStripSeparator82.Size = New System.Drawing.Size(249, 6)
        '
        '表示モードToolStripMenuItem
        '
        Me.表示モードToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.初回表示ToolStripMenuItem, Me.シンプル表示ToolStripMenuItem, Me.ノーマル表示ToolStripMenuItem, Me.ベテラン表示ToolStripMenuItem, Me.ToolStripSeparator95, Me.起動回数ToolStripMenuItem, Me.テストToolStripMenuItem})
        Me.表示モードToolStripMenuItem.Name = "表示モードToolStripMenuItem"
        Me.表示モードToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.表示モードToolStripMenuItem.Text = "表示モード"
        '
        '初回表示ToolStripMenuItem
        '
        Me.初回表示ToolStripMenuItem.Name = "初回表示ToolStripMenuItem"
        Me.初回表示ToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.初回表示ToolStripMenuItem.Text = "初回表示"
        '
        'シンプル表示ToolStripMenuItem
        '
        Me.シンプル表示ToolStripMenuItem.Name = "シンプル表示ToolStripMenuItem"
        Me.シンプル表示ToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.シンプル表示ToolStripMenuItem.Text = "シンプル表示"
        '
        'ノーマル表示ToolStripMenuItem
        '
        Me.ノーマル表示ToolStripMenuItem.Name = "ノーマル表示ToolStripMenuItem"
        Me.ノーマル表示ToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.ノーマル表示ToolStripMenuItem.Text = "ノーマル表示"
        '
        'ベテラン表示ToolStripMenuItem
        '
        Me.ベテラン表示ToolStripMenuItem.Name = "ベテラン表示ToolStripMenuItem"
        Me.ベテラン表示ToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.ベテラン表示ToolStripMenuItem.Text = "ベテラン表示"
        '
        'ToolStripSeparator95
        '
        Me.ToolStripSeparator95.Name = "ToolStripSeparator95"
        Me.ToolStripSeparator95.Size = New System.Drawing.Size(133, 6)
        '
        '起動回数ToolStripMenuItem
        '
        Me.起動回数ToolStripMenuItem.Name = "起動回数ToolStripMenuItem"
        Me.起動回数ToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.起動回数ToolStripMenuItem.Text = "起動回数"
        '
        'テストToolStripMenuItem
        '
        Me.テストToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem32, Me.ToolStripMenuItem35, Me.ToolStripMenuItem38})
        Me.テストToolStripMenuItem.Name = "テストToolStripMenuItem"
        Me.テストToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.テストToolStripMenuItem.Text = "テスト"
        '
        'ToolStripMenuItem32
        '
        Me.ToolStripMenuItem32.Name = "ToolStripMenuItem32"
        Me.ToolStripMenuItem32.Size = New System.Drawing.Size(86, 22)
        Me.ToolStripMenuItem32.Text = "2"
        '
        'ToolStripMenuItem35
        '
        Me.ToolStripMenuItem35.Name = "ToolStripMenuItem35"
        Me.ToolStripMenuItem35.Size = New System.Drawing.Size(86, 22)
        Me.ToolStripMenuItem35.Text = "8"
        '
        'ToolStripMenuItem38
        '
        Me.ToolStripMenuItem38.Name = "ToolStripMenuItem38"
        Me.ToolStripMenuItem38.Size = New System.Drawing.Size(86, 22)
        Me.ToolStripMenuItem38.Text = "18"
        '
        'シンプルモードを終了するToolStripMenuItem
        '
        Me.シンプルモードを終了するToolStripMenuItem.Image = My.Resources.Resources._2101若葉小
        Me.シンプルモードを終了するToolStripMenuItem.Name = "シンプルモードを終了するToolStripMenuItem"
        Me.シンプルモードを終了するToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.シンプルモードを終了するToolStripMenuItem.Text = "シンプルモードを終了する"
        '
        'データToolStripMenuItem
        '
        Me.データToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.写真帳のページレイアウトToolStripMenuItem1, Me.写真帳のフォント設定ToolStripMenuItem, Me.エクセル保存のひな形ファイル編集ToolStripMenuItem})
        Me.データToolStripMenuItem.Name = "データToolStripMenuItem"
        Me.データToolStripMenuItem.Size = New System.Drawing.Size(108, 22)
        Me.データToolStripMenuItem.Text = "書式"
        '
        '写真帳のページレイアウトToolStripMenuItem1
        '
        Me.写真帳のページレイアウトToolStripMenuItem1.Name = "写真帳のページレイアウトToolStripMenuItem1"
        Me.写真帳のページレイアウトToolStripMenuItem1.Size = New System.Drawing.Size(236, 22)
        Me.写真帳のページレイアウトToolStripMenuItem1.Text = "写真帳のページレイアウト"
        '
        '写真帳のフォント設定ToolStripMenuItem
        '
        Me.写真帳のフォント設定ToolStripMenuItem.Name = "写真帳のフォント設定ToolStripMenuItem"
        Me.写真帳のフォント設定ToolStripMenuItem.Size = New System.Drawing.Size(236, 22)
        Me.写真帳のフォント設定ToolStripMenuItem.Text = "写真帳のフォント設定"
        '
        'エクセル保存のひな形ファイル編集ToolStripMenuItem
        '
        Me.エクセル保存のひな形ファイル編集ToolStripMenuItem.Name = "エクセル保存のひな形ファイル編集ToolStripMenuItem"
        Me.エクセル保存のひな形ファイル編集ToolStripMenuItem.Size = New System.Drawing.Size(236, 22)
        Me.エクセル保存のひな形ファイル編集ToolStripMenuItem.Text = "エクセル保存のひな形ファイル編集"
        '
        '設定ToolStripMenuItem
        '
        Me.設定ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ライセンスキーを登録するToolStripMenuItem, Me.コメント保存方式ToolStripMenuItem, Me.ToolStripSeparator4, Me.各設定の初期化ToolStripMenuItem, Me.ToolStripSeparator13, Me.現在のフォルダパスToolStripMenuItem, Me.保存できないメッセージToolStripMenuItem})
        Me.設定ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.設定ToolStripMenuItem.Name = "設定ToolStripMenuItem"
        Me.設定ToolStripMenuItem.Size = New System.Drawing.Size(108, 22)
        Me.設定ToolStripMenuItem.Text = "設定"
        '
        'ライセンスキーを登録するToolStripMenuItem
        '
        Me.ライセンスキーを登録するToolStripMenuItem.Image = My.Resources.Resources.鍵４
        Me.ライセンスキーを登録するToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ライセンスキーを登録するToolStripMenuItem.Name = "ライセンスキーを登録するToolStripMenuItem"
        Me.ライセンスキーを登録するToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.ライセンスキーを登録するToolStripMenuItem.Text = "ライセンスキー登録"
        '
        'コメント保存方式ToolStripMenuItem
        '
        Me.コメント保存方式ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.方式を変更するToolStripMenuItem, Me.コメントデータを相互変換するToolStripMenuItem, Me.ToolStripSeparator61, Me.コメント保存形式の説明ToolStripMenuItem})
        Me.コメント保存方式ToolStripMenuItem.Image = My.Resources.Resources.pageNumberHS
        Me.コメント保存方式ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.コメント保存方式ToolStripMenuItem.Name = "コメント保存方式ToolStripMenuItem"
        Me.コメント保存方式ToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.コメント保存方式ToolStripMenuItem.Text = "文字データの保存方式"
        '
        '方式を変更するToolStripMenuItem
        '
        Me.方式を変更するToolStripMenuItem.Name = "方式を変更するToolStripMenuItem"
        Me.方式を変更するToolStripMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.方式を変更するToolStripMenuItem.Text = "コメントデータの保存方式を設定する"
        '
        'コメントデータを相互変換するToolStripMenuItem
        '
        Me.コメントデータを相互変換するToolStripMenuItem.Name = "コメントデータを相互変換するToolStripMenuItem"
        Me.コメントデータを相互変換するToolStripMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.コメントデータを相互変換するToolStripMenuItem.Text = "コメントデータを相互変換する"
        '
        'ToolStripSeparator61
        '
        Me.ToolStripSeparator61.Name = "ToolStripSeparator61"
        Me.ToolStripSeparator61.Size = New System.Drawing.Size(240, 6)
        '
        'コメント保存形式の説明ToolStripMenuItem
        '
        Me.コメント保存形式の説明ToolStripMenuItem.Image = My.Resources.Resources._2011_Help
        Me.コメント保存形式の説明ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.コメント保存形式の説明ToolStripMenuItem.Name = "コメント保存形式の説明ToolStripMenuItem"
        Me.コメント保存形式の説明ToolStripMenuItem.ShowShortcutKeys = False
        Me.コメント保存形式の説明ToolStripMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.コメント保存形式の説明ToolStripMenuItem.Text = "コメント保存形式の説明"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(195, 6)
        '
        '各設定の初期化ToolStripMenuItem
        '
        Me.各設定の初期化ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.初期化するToolStripMenuItem})
        Me.各設定の初期化ToolStripMenuItem.Image = My.Resources.Resources._2010リセットボタン
        Me.各設定の初期化ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.各設定の初期化ToolStripMenuItem.Name = "各設定の初期化ToolStripMenuItem"
        Me.各設定の初期化ToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.各設定の初期化ToolStripMenuItem.Text = "設定初期化"
        '
        '初期化するToolStripMenuItem
        '
        Me.初期化するToolStripMenuItem.Name = "初期化するToolStripMenuItem"
        Me.初期化するToolStripMenuItem.Size = New System.Drawing.Size(129, 22)
        Me.初期化するToolStripMenuItem.Text = "初期化する"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(195, 6)
        '
        '現在のフォルダパスToolStripMenuItem
        '
        Me.現在のフォルダパスToolStripMenuItem.Name = "現在のフォルダパスToolStripMenuItem"
        Me.現在のフォルダパスToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.現在のフォルダパスToolStripMenuItem.Text = "現在のフォルダパス"
        '
        '保存できないメッセージToolStripMenuItem
        '
        Me.保存できないメッセージToolStripMenuItem.Name = "保存できないメッセージToolStripMenuItem"
        Me.保存できないメッセージToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.保存できないメッセージToolStripMenuItem.Text = "保存できないメッセージ"
        '
        'ツールToolStripMenuItem
        '
        Me.ツールToolStripMenuItem.Name = "ツールToolStripMenuItem"
        Me.ツールToolStripMenuItem.Size = New System.Drawing.Size(108, 22)
        Me.ツールToolStripMenuItem.Text = "ツール"
        '
        'データToolStripMenuItem1
        '
        Me.データToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem37, Me.工事写真エクスプローラが自動生成したファイルを一括で削除するToolStripMenuItem})
        Me.データToolStripMenuItem1.Name = "データToolStripMenuItem1"
        Me.データToolStripMenuItem1.Size = New System.Drawing.Size(108, 22)
        Me.データToolStripMenuItem1.Text = "データ"
        '
        'ToolStripMenuItem37
        '
        Me.ToolStripMenuItem37.Image = My.Resources.Resources._2012ヘルプ大
        Me.ToolStripMenuItem37.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem37.Name = "ToolStripMenuItem37"
        Me.ToolStripMenuItem37.Size = New System.Drawing.Size(395, 40)
        Me.ToolStripMenuItem37.Text = "工事写真エクスプローラのデータの仕組み（ファイル・フォルダ）"
        '
        '工事写真エクスプローラが自動生成したファイルを一括で削除するToolStripMenuItem
        '
        Me.工事写真エクスプローラが自動生成したファイルを一括で削除するToolStripMenuItem.Image = My.Resources.Resources._2012PXP削除大
        Me.工事写真エクスプローラが自動生成したファイルを一括で削除するToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.工事写真エクスプローラが自動生成したファイルを一括で削除するToolStripMenuItem.Name = "工事写真エクスプローラが自動生成したファイルを一括で削除するToolStripMenuItem"
        Me.工事写真エクスプローラが自動生成したファイルを一括で削除するToolStripMenuItem.Size = New System.Drawing.Size(395, 40)
        Me.工事写真エクスプローラが自動生成したファイルを一括で削除するToolStripMenuItem.Text = "工事写真エクスプローラが自動生成したファイルを一括で削除する"
        '
        'ToolStripSeparator69
        '
        Me.ToolStripSeparator69.Name = "ToolStripSeparator69"
        Me.ToolStripSeparator69.Size = New System.Drawing.Size(105, 6)
        '
        'ヘルプToolStripMenuItem
        '
        Me.ヘルプToolStripMenuItem.Image = My.Resources.Resources._2011_Help
        Me.ヘルプToolStripMenuItem.Name = "ヘルプToolStripMenuItem"
        Me.ヘルプToolStripMenuItem.Size = New System.Drawing.Size(108, 22)
        Me.ヘルプToolStripMenuItem.Text = "ヘルプ"
        '
        'TSB左下取込
        '
        Me.TSB左下取込.AutoSize = False
        Me.TSB左下取込.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TSB左下取込.ForeColor = System.Drawing.Color.Black
        Me.TSB左下取込.Image = My.Resources.Resources._2012取込背景白２
        Me.TSB左下取込.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB左下取込.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB左下取込.Name = "TSB左下取込"
        Me.TSB左下取込.Size = New System.Drawing.Size(100, 36)
        Me.TSB左下取込.Text = "写真取込"
        '
        'TSS5左下バー
        '
        Me.TSS5左下バー.BackColor = System.Drawing.SystemColors.Control
        Me.TSS5左下バー.Name = "TSS5左下バー"
        Me.TSS5左下バー.Size = New System.Drawing.Size(6, 39)
        '
        'ノーマルBTN安藤安藤
        '
        Me.ノーマルBTN安藤安藤.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ノーマルBTN安藤安藤.Image = My.Resources.Resources._2101安藤戻る
        Me.ノーマルBTN安藤安藤.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ノーマルBTN安藤安藤.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ノーマルBTN安藤安藤.Name = "ノーマルBTN安藤安藤"
        Me.ノーマルBTN安藤安藤.Size = New System.Drawing.Size(23, 36)
        Me.ノーマルBTN安藤安藤.Text = " 進む"
        '
        'ノーマルBTN安藤里道
        '
        Me.ノーマルBTN安藤里道.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ノーマルBTN安藤里道.Enabled = False
        Me.ノーマルBTN安藤里道.Image = My.Resources.Resources._2101安藤進む
        Me.ノーマルBTN安藤里道.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ノーマルBTN安藤里道.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ノーマルBTN安藤里道.Name = "ノーマルBTN安藤里道"
        Me.ノーマルBTN安藤里道.Size = New System.Drawing.Size(23, 36)
        Me.ノーマルBTN安藤里道.Text = " 進む"
        '
        'ToolStripSeparator94
        '
        Me.ToolStripSeparator94.Name = "ToolStripSeparator94"
        Me.ToolStripSeparator94.Size = New System.Drawing.Size(6, 39)
        '
        'TSB2元に戻す
        '
        Me.TSB2元に戻す.Image = My.Resources.Resources._2012戻る大
        Me.TSB2元に戻す.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB2元に戻す.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB2元に戻す.Name = "TSB2元に戻す"
        Me.TSB2元に戻す.Size = New System.Drawing.Size(64, 36)
        Me.TSB2元に戻す.Text = "戻る"
        '
        'TSB3やり直し
        '
        Me.TSB3やり直し.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSB3やり直し.Enabled = False
        Me.TSB3やり直し.Image = My.Resources.Resources._2012進む大
        Me.TSB3やり直し.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB3やり直し.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB3やり直し.Name = "TSB3やり直し"
        Me.TSB3やり直し.Size = New System.Drawing.Size(36, 36)
        Me.TSB3やり直し.Text = " 進む"
        '
        'TSB4フォルダ上へ
        '
        Me.TSB4フォルダ上へ.Image = My.Resources.Resources._2012上へ大
        Me.TSB4フォルダ上へ.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB4フォルダ上へ.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB4フォルダ上へ.Name = "TSB4フォルダ上へ"
        Me.TSB4フォルダ上へ.Size = New System.Drawing.Size(65, 36)
        Me.TSB4フォルダ上へ.Text = "上へ"
        '
        'ToolStripSeparator64
        '
        Me.ToolStripSeparator64.Name = "ToolStripSeparator64"
        Me.ToolStripSeparator64.Size = New System.Drawing.Size(6, 39)
        '
        '更新ボタン
        '
        Me.更新ボタン.BackColor = System.Drawing.SystemColors.Control
        Me.更新ボタン.Image = My.Resources.Resources._2011_更新大
        Me.更新ボタン.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.更新ボタン.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.更新ボタン.Name = "更新ボタン"
        Me.更新ボタン.Size = New System.Drawing.Size(83, 36)
        Me.更新ボタン.Text = "画面更新"
        Me.更新ボタン.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'アドレスバー
        '
        Me.アドレスバー.AutoSize = False
        Me.アドレスバー.AutoToolTip = True
        Me.アドレスバー.BackColor = System.Drawing.SystemColors.HighlightText
        Me.アドレスバー.DropDownWidth = 800
        Me.アドレスバー.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.アドレスバー.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.アドレスバー.Name = "アドレスバー"
        Me.アドレスバー.Size = New System.Drawing.Size(150, 20)
        Me.アドレスバー.ToolTipText = "アドレスバー"
        '
        'ノーマルTB203移動
        '
        Me.ノーマルTB203移動.Image = My.Resources.Resources._2012移動小
        Me.ノーマルTB203移動.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ノーマルTB203移動.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ノーマルTB203移動.Margin = New System.Windows.Forms.Padding(0, 1, 1, 2)
        Me.ノーマルTB203移動.Name = "ノーマルTB203移動"
        Me.ノーマルTB203移動.Size = New System.Drawing.Size(51, 36)
        Me.ノーマルTB203移動.Text = "移動"
        '
        'ToolStripSeparator51
        '
        Me.ToolStripSeparator51.Name = "ToolStripSeparator51"
        Me.ToolStripSeparator51.Size = New System.Drawing.Size(6, 39)
        '
        'ノーマルBTN履歴
        '
        Me.ノーマルBTN履歴.Image = My.Resources.Resources._2011_時計
        Me.ノーマルBTN履歴.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ノーマルBTN履歴.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ノーマルBTN履歴.Name = "ノーマルBTN履歴"
        Me.ノーマルBTN履歴.Size = New System.Drawing.Size(61, 36)
        Me.ノーマルBTN履歴.Text = "履歴"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(6, 39)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton2.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripButton2.Image = My.Resources.Resources.鍵４
        Me.ToolStripButton2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(53, 36)
        Me.ToolStripButton2.Text = "ﾗｲｾﾝｽｷｰ"
        Me.ToolStripButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TSB教えてボタン
        '
        Me.TSB教えてボタン.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TSB教えてボタン.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TSB教えてボタン.Image = My.Resources.Resources._2101ヘルプバー上
        Me.TSB教えてボタン.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB教えてボタン.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB教えてボタン.Name = "TSB教えてボタン"
        Me.TSB教えてボタン.Size = New System.Drawing.Size(58, 36)
        Me.TSB教えてボタン.Text = "ヘルプバー"
        Me.TSB教えてボタン.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSB教えてボタン.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ノーマルBTN左ツール展開
        '
        Me.ノーマルBTN左ツール展開.Font = New System.Drawing.Font("Yu Gothic UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ノーマルBTN左ツール展開.Image = My.Resources.Resources._2101ツリー展開24
        Me.ノーマルBTN左ツール展開.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ノーマルBTN左ツール展開.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ノーマルBTN左ツール展開.Name = "ノーマルBTN左ツール展開"
        Me.ノーマルBTN左ツール展開.Size = New System.Drawing.Size(114, 36)
        Me.ノーマルBTN左ツール展開.Text = "フォルダツリー展開"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = My.Resources.Resources.テレオペ４
        Me.ToolStripButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(35, 36)
        Me.ToolStripButton1.Text = "不具合、お問い合わせ"
        '
        'TS上バー
        '
        Me.TS上バー.AutoSize = False
        Me.TS上バー.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TS上バー.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TS上バー.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.TS上バー.Location = New System.Drawing.Point(0, 47)
        Me.TS上バー.Name = "TS上バー"
        Me.TS上バー.Size = New System.Drawing.Size(1618, 4)
        Me.TS上バー.TabIndex = 0
        Me.TS上バー.Text = "ToolStrip1"
        '
        'フォルダ新規作成ToolStripMenuItem
        '
        Me.フォルダ新規作成ToolStripMenuItem.Image = My.Resources.Resources._2012フォルダプラス大
        Me.フォルダ新規作成ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.フォルダ新規作成ToolStripMenuItem.Name = "フォルダ新規作成ToolStripMenuItem"
        Me.フォルダ新規作成ToolStripMenuItem.Size = New System.Drawing.Size(320, 38)
        Me.フォルダ新規作成ToolStripMenuItem.Text = "フォルダ新規作成"
        '
        'ToolStripMenuItem21
        '
        Me.ToolStripMenuItem21.Image = My.Resources.Resources._644
        Me.ToolStripMenuItem21.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem21.Name = "ToolStripMenuItem21"
        Me.ToolStripMenuItem21.Size = New System.Drawing.Size(320, 38)
        Me.ToolStripMenuItem21.Text = "月単位でフォルダをまとめる"
        '
        'ToolStripSeparator44
        '
        Me.ToolStripSeparator44.Name = "ToolStripSeparator44"
        Me.ToolStripSeparator44.Size = New System.Drawing.Size(317, 6)
        '
        'CMSBTNコピ１
        '
        Me.CMSBTNコピ１.Image = My.Resources.Resources._202仕分
        Me.CMSBTNコピ１.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CMSBTNコピ１.Name = "CMSBTNコピ１"
        Me.CMSBTNコピ１.Size = New System.Drawing.Size(320, 38)
        Me.CMSBTNコピ１.Text = "取込先（コピー先１）フォルダの場所を変更する"
        '
        'CMS取込1
        '
        Me.CMS取込1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.CMS取込1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CMSBTNコピ１, Me.ToolStripSeparator44, Me.ToolStripMenuItem46, Me.フォルダ新規作成ToolStripMenuItem, Me.ToolStripMenuItem21})
        Me.CMS取込1.Name = "CMS取込1"
        Me.CMS取込1.Size = New System.Drawing.Size(321, 162)
        '
        'ToolStripMenuItem46
        '
        Me.ToolStripMenuItem46.Image = My.Resources.Resources._2012WINカラー
        Me.ToolStripMenuItem46.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem46.Name = "ToolStripMenuItem46"
        Me.ToolStripMenuItem46.Size = New System.Drawing.Size(320, 38)
        Me.ToolStripMenuItem46.Text = "ウインドウズでフォルダを開く（別窓）"
        '
        'CMSクイック
        '
        Me.CMSクイック.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.CMSクイック.Name = "CMS"
        Me.CMSクイック.Size = New System.Drawing.Size(61, 4)
        '
        'Timer1
        '
        Me.Timer1.Interval = Me.サム基準サイズ6
        '
        'Ｓｔｅｐ１購入方法ToolStripMenuItem
        '
        Me.Ｓｔｅｐ１購入方法ToolStripMenuItem.Font = New System.Drawing.Font("Yu Gothic UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ｓｔｅｐ１購入方法ToolStripMenuItem.Name = "Ｓｔｅｐ１購入方法ToolStripMenuItem"
        Me.Ｓｔｅｐ１購入方法ToolStripMenuItem.Size = New System.Drawing.Size(560, 24)
        Me.Ｓｔｅｐ１購入方法ToolStripMenuItem.Text = "Step１、（未購入の人だけ）購入方法、お支払い方法"
        '
        'Ｓｔｅｐ２ライセンスキーの請求ToolStripMenuItem
        '
        Me.Ｓｔｅｐ２ライセンスキーの請求ToolStripMenuItem.Font = New System.Drawing.Font("Yu Gothic UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ｓｔｅｐ２ライセンスキーの請求ToolStripMenuItem.Name = "Ｓｔｅｐ２ライセンスキーの請求ToolStripMenuItem"
        Me.Ｓｔｅｐ２ライセンスキーの請求ToolStripMenuItem.Size = New System.Drawing.Size(560, 24)
        Me.Ｓｔｅｐ２ライセンスキーの請求ToolStripMenuItem.Text = "Step２、（購入済みの人）ライセンスキーの発行申請"
        '
        'Ｓｔｅｐ３ライセンスキーの入力ToolStripMenuItem
        '
        Me.Ｓｔｅｐ３ライセンスキーの入力ToolStripMenuItem.Font = New System.Drawing.Font("Yu Gothic UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ｓｔｅｐ３ライセンスキーの入力ToolStripMenuItem.Name = "Ｓｔｅｐ３ライセンスキーの入力ToolStripMenuItem"
        Me.Ｓｔｅｐ３ライセンスキーの入力ToolStripMenuItem.Size = New System.Drawing.Size(560, 24)
        Me.Ｓｔｅｐ３ライセンスキーの入力ToolStripMenuItem.Text = "Step３、ライセンスキーの入力"
        '
        'ToolStripSeparator50
        '
        Me.ToolStripSeparator50.Name = "ToolStripSeparator50"
        Me.ToolStripSeparator50.Size = New System.Drawing.Size(557, 6)
        '
        'ToolStripTextBox3
        '
        Me.ToolStripTextBox3.BackColor = System.Drawing.Color.White
        Me.ToolStripTextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ToolStripTextBox3.Font = New System.Drawing.Font("BIZ UDPゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripTextBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripTextBox3.Name = "ToolStripTextBox3"
        Me.ToolStripTextBox3.Size = New System.Drawing.Size(500, 19)
        Me.ToolStripTextBox3.Text = "●うまくいかない人はこちら"
        '
        '発行ToolStripMenuItem
        '
        Me.発行ToolStripMenuItem.Font = New System.Drawing.Font("Yu Gothic UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.発行ToolStripMenuItem.Name = "発行ToolStripMenuItem"
        Me.発行ToolStripMenuItem.Size = New System.Drawing.Size(560, 24)
        Me.発行ToolStripMenuItem.Text = "Step４、PC固有の情報を発行"
        '
        'CMSライセンス
        '
        Me.CMSライセンス.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripTextBox2, Me.ToolStripTextBox1, Me.Ｓｔｅｐ１購入方法ToolStripMenuItem, Me.Ｓｔｅｐ２ライセンスキーの請求ToolStripMenuItem, Me.Ｓｔｅｐ３ライセンスキーの入力ToolStripMenuItem, Me.ToolStripSeparator50, Me.ToolStripTextBox3, Me.発行ToolStripMenuItem})
        Me.CMSライセンス.Name = "CMSライセンス"
        Me.CMSライセンス.Size = New System.Drawing.Size(561, 191)
        '
        'ToolStripTextBox1
        '
        Me.ToolStripTextBox1.BackColor = System.Drawing.Color.White
        Me.ToolStripTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ToolStripTextBox1.Font = New System.Drawing.Font("BIZ UDPゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripTextBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        Me.ToolStripTextBox1.Size = New System.Drawing.Size(500, 19)
        Me.ToolStripTextBox1.Text = "Step１～３を順番に実行すればできます"
        '
        'ToolStripTextBox2
        '
        Me.ToolStripTextBox2.BackColor = System.Drawing.Color.White
        Me.ToolStripTextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ToolStripTextBox2.Font = New System.Drawing.Font("BIZ UDPゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripTextBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripTextBox2.Name = "ToolStripTextBox2"
        Me.ToolStripTextBox2.Size = New System.Drawing.Size(500, 19)
        Me.ToolStripTextBox2.Text = "ライセンスキーの登録は"
        '
        'FmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1618, 566)
        Me.Controls.Add(Me.Pnメインコンテナ)
        Me.Controls.Add(Me.Pn左)
        Me.Controls.Add(Me.Pn右)
        Me.Controls.Add(Me.SB1)
        Me.Controls.Add(Me.上バーメイン上)
        Me.Controls.Add(Me.TS上バー)
        Me.Controls.Add(Me.上バーヘルプバー)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PictExplorer"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.上バーメイン中.ResumeLayout(False)
        Me.上バーメイン中.PerformLayout()
        Me.上バーヘルプバー.ResumeLayout(False)
        Me.上バーヘルプバー.PerformLayout()
        Me.TC1.ResumeLayout(False)
        Me.お気に入りバー.ResumeLayout(False)
        Me.お気に入りバー.PerformLayout()
        Me.TC2.ResumeLayout(False)
        Me.CMS右パネル.ResumeLayout(False)
        Me.SB1.ResumeLayout(False)
        Me.SB1.PerformLayout()
        Me.CMSアルツリー.ResumeLayout(False)
        Me.CMSお気.ResumeLayout(False)
        Me.CMSフォルダ.ResumeLayout(False)
        Me.CMSサム.ResumeLayout(False)
        Me.CMSサム.PerformLayout()
        Me.CMSその他.ResumeLayout(False)
        Me.CMSキング.ResumeLayout(False)
        Me.Pn左.ResumeLayout(False)
        Me.Pn左.PerformLayout()
        Me.Pn右.ResumeLayout(False)
        Me.Pn右.PerformLayout()
        Me.TS戻るストリップ.ResumeLayout(False)
        Me.TS戻るストリップ.PerformLayout()
        Me.P右下設定.ResumeLayout(False)
        Me.P右下設定.PerformLayout()
        Me.Pチェックパネル.ResumeLayout(False)
        Me.Pチェックパネル.PerformLayout()
        Me.SCコピペ.Panel1.ResumeLayout(False)
        Me.SCコピペ.Panel1.PerformLayout()
        Me.SCコピペ.Panel2.ResumeLayout(False)
        CType(Me.SCコピペ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SCコピペ.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.StatusStrip2.ResumeLayout(False)
        Me.StatusStrip2.PerformLayout()
        Me.Pnメインコンテナ.ResumeLayout(False)
        Me.Pnメインコンテナ.PerformLayout()
        Me.通知バー3.ResumeLayout(False)
        Me.通知バー3.PerformLayout()
        Me.PN起動時.ResumeLayout(False)
        Me.通知バー2.ResumeLayout(False)
        Me.通知バー2.PerformLayout()
        Me.上バーTS編集.ResumeLayout(False)
        Me.上バーTS編集.PerformLayout()
        Me.CMS取込2.ResumeLayout(False)
        Me.CMS本棚モード.ResumeLayout(False)
        Me.上バーメイン上.ResumeLayout(False)
        Me.上バーメイン上.PerformLayout()
        Me.CMS取込1.ResumeLayout(False)
        Me.CMSライセンス.ResumeLayout(False)
        Me.CMSライセンス.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
