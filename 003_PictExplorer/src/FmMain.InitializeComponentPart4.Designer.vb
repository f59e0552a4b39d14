Partial Class FmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FmMain))
        Me.左回転ToolStripMenuItem.Name = "左回転ToolStripMenuItem"
        Me.左回転ToolStripMenuItem.Size = New System.Drawing.Size(304, 38)
        Me.左回転ToolStripMenuItem.Text = "左回転"
        Me.度回転ToolStripMenuItem.Image = My.Resources.Resources.回転_１８０
        Me.度回転ToolStripMenuItem.Name = "度回転ToolStripMenuItem"
        Me.度回転ToolStripMenuItem.Size = New System.Drawing.Size(304, 38)
        Me.度回転ToolStripMenuItem.Text = "180度回転"
        '
        'ToolStripSeparator56
        '
        Me.ToolStripSeparator56.Name = "ToolStripSeparator56"
        Me.ToolStripSeparator56.Size = New System.Drawing.Size(335, 6)
        '
        '文字欄コピーToolStripMenuItem
        '
        Me.文字欄コピーToolStripMenuItem.Image = CType(resources.GetObject("文字欄コピーToolStripMenuItem.Image"), System.Drawing.Image)
        Me.文字欄コピーToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.文字欄コピーToolStripMenuItem.Name = "文字欄コピーToolStripMenuItem"
        Me.文字欄コピーToolStripMenuItem.Size = New System.Drawing.Size(338, 30)
        Me.文字欄コピーToolStripMenuItem.Text = "文字欄コピー　（Ctrl＋Q）"
        '
        '文字欄貼付けToolStripMenuItem
        '
        Me.文字欄貼付けToolStripMenuItem.Image = CType(resources.GetObject("文字欄貼付けToolStripMenuItem.Image"), System.Drawing.Image)
        Me.文字欄貼付けToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.文字欄貼付けToolStripMenuItem.Name = "文字欄貼付けToolStripMenuItem"
        Me.文字欄貼付けToolStripMenuItem.Size = New System.Drawing.Size(338, 30)
        Me.文字欄貼付けToolStripMenuItem.Text = "文字欄貼付け　（Ctrl＋W）"
        '
        'ToolStripMenuItem22
        '
        Me.ToolStripMenuItem22.Image = My.Resources.Resources._2101コピペ最新小タイトル
        Me.ToolStripMenuItem22.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem22.Name = "ToolStripMenuItem22"
        Me.ToolStripMenuItem22.Size = New System.Drawing.Size(338, 30)
        Me.ToolStripMenuItem22.Text = "タイトル貼付け　（Ctrl＋E）"
        '
        'ToolStripMenuItem33
        '
        Me.ToolStripMenuItem33.Image = My.Resources.Resources._2101コピペ最新小コメント
        Me.ToolStripMenuItem33.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem33.Name = "ToolStripMenuItem33"
        Me.ToolStripMenuItem33.Size = New System.Drawing.Size(338, 30)
        Me.ToolStripMenuItem33.Text = "コメント貼付け　（Ctrl＋D）"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(335, 6)
        '
        '仕分けToolStripMenuItem
        '
        Me.仕分けToolStripMenuItem.BackColor = System.Drawing.Color.Black
        Me.仕分けToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.仕分けToolStripMenuItem.Name = "仕分けToolStripMenuItem"
        Me.仕分けToolStripMenuItem.Size = New System.Drawing.Size(263, 23)
        Me.仕分けToolStripMenuItem.Text = "ファイルメニュー"
        '
        '印刷またはデータ出力ToolStripMenuItem
        '
        Me.印刷またはデータ出力ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator43, Me.ToolStripMenuItem17, Me.ToolStripMenuItem18, Me.エクセル保存新方式ToolStripMenuItem, Me.ToolStripMenuItem19})
        Me.印刷またはデータ出力ToolStripMenuItem.Image = My.Resources.Resources._2012印刷中
        Me.印刷またはデータ出力ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.印刷またはデータ出力ToolStripMenuItem.Name = "印刷またはデータ出力ToolStripMenuItem"
        Me.印刷またはデータ出力ToolStripMenuItem.Size = New System.Drawing.Size(338, 30)
        Me.印刷またはデータ出力ToolStripMenuItem.Text = "印刷　・　データ保存"
        '
        'ToolStripSeparator43
        '
        Me.ToolStripSeparator43.Name = "ToolStripSeparator43"
        Me.ToolStripSeparator43.Size = New System.Drawing.Size(205, 6)
        '
        'ToolStripMenuItem17
        '
        Me.ToolStripMenuItem17.Image = My.Resources.Resources.印刷アイコン_小
        Me.ToolStripMenuItem17.Name = "ToolStripMenuItem17"
        Me.ToolStripMenuItem17.Size = New System.Drawing.Size(208, 22)
        Me.ToolStripMenuItem17.Text = "カタログ印刷"
        '
        'ToolStripMenuItem18
        '
        Me.ToolStripMenuItem18.Image = My.Resources.Resources._547
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        Me.ToolStripMenuItem18.Size = New System.Drawing.Size(208, 22)
        Me.ToolStripMenuItem18.Text = "PDFで保存"
        '
        'エクセル保存新方式ToolStripMenuItem
        '
        Me.エクセル保存新方式ToolStripMenuItem.Image = My.Resources.Resources._2011新エクセル保存
        Me.エクセル保存新方式ToolStripMenuItem.Name = "エクセル保存新方式ToolStripMenuItem"
        Me.エクセル保存新方式ToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.エクセル保存新方式ToolStripMenuItem.Text = "エクセル保存（新方式）"
        '
        'ToolStripMenuItem19
        '
        Me.ToolStripMenuItem19.Image = CType(resources.GetObject("ToolStripMenuItem19.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem19.Name = "ToolStripMenuItem19"
        Me.ToolStripMenuItem19.Size = New System.Drawing.Size(208, 22)
        Me.ToolStripMenuItem19.Text = "エクセル保存（従来方式）"
        '
        'ファイルをコピーToolStripMenuItem
        '
        Me.ファイルをコピーToolStripMenuItem.Name = "ファイルをコピーToolStripMenuItem"
        Me.ファイルをコピーToolStripMenuItem.Size = New System.Drawing.Size(338, 30)
        Me.ファイルをコピーToolStripMenuItem.Text = "ファイルをコピー"
        '
        'ファイルを削除ToolStripMenuItem
        '
        Me.ファイルを削除ToolStripMenuItem.Image = My.Resources.Resources.削除_小
        Me.ファイルを削除ToolStripMenuItem.Name = "ファイルを削除ToolStripMenuItem"
        Me.ファイルを削除ToolStripMenuItem.Size = New System.Drawing.Size(338, 30)
        Me.ファイルを削除ToolStripMenuItem.Text = "ファイル削除（ボツ箱フォルダに移動）"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(335, 6)
        '
        'プロパティToolStripMenuItem
        '
        Me.プロパティToolStripMenuItem.Name = "プロパティToolStripMenuItem"
        Me.プロパティToolStripMenuItem.Size = New System.Drawing.Size(338, 30)
        Me.プロパティToolStripMenuItem.Text = "プロパティ"
        '
        'CMSその他
        '
        Me.CMSその他.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.CMSその他.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CMSその他_開く, Me.ToolStripSeparator21, Me.CMSその他_削除, Me.ToolStripSeparator23, Me.CMSその他_プロパ})
        Me.CMSその他.Name = "CMS8"
        Me.CMSその他.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.CMSその他.ShowImageMargin = False
        Me.CMSその他.Size = New System.Drawing.Size(231, 82)
        '
        'CMSその他_開く
        '
        Me.CMSその他_開く.Name = "CMSその他_開く"
        Me.CMSその他_開く.Size = New System.Drawing.Size(230, 22)
        Me.CMSその他_開く.Text = "開く"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(227, 6)
        '
        'CMSその他_削除
        '
        Me.CMSその他_削除.Name = "CMSその他_削除"
        Me.CMSその他_削除.Size = New System.Drawing.Size(230, 22)
        Me.CMSその他_削除.Text = "ファイル削除（ボツ箱フォルダに移動）"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(227, 6)
        '
        'CMSその他_プロパ
        '
        Me.CMSその他_プロパ.Name = "CMSその他_プロパ"
        Me.CMSその他_プロパ.Size = New System.Drawing.Size(230, 22)
        Me.CMSその他_プロパ.Text = "プロパティ"
        '
        'TabPage4
        '
        Me.TabPage4.ImageIndex = 7
        Me.TabPage4.Location = New System.Drawing.Point(4, 23)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(189, 0)
        Me.TabPage4.TabIndex = 0
        Me.TabPage4.Text = "フォ..."
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.ImageIndex = 13
        Me.TabPage5.Location = New System.Drawing.Point(4, 23)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(189, 0)
        Me.TabPage5.TabIndex = 1
        Me.TabPage5.Text = "お気..."
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.ImageIndex = 25
        Me.TabPage6.Location = New System.Drawing.Point(4, 23)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(189, 0)
        Me.TabPage6.TabIndex = 2
        Me.TabPage6.Text = "アル..."
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'CMSキング
        '
        Me.CMSキング.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.CMSキング.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CMSキング_アルバム画面開く, Me.ToolStripSeparator32, Me.CMSキング_本棚から除外, Me.ToolStripSeparator49, Me.CMSキング_新しいフォルダ, Me.ToolStripMenuItem45})
        Me.CMSキング.Name = "CMS10"
        Me.CMSキング.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.CMSキング.Size = New System.Drawing.Size(265, 168)
        '
        'CMSキング_アルバム画面開く
        '
        Me.CMSキング_アルバム画面開く.Image = My.Resources.Resources._542
        Me.CMSキング_アルバム画面開く.Name = "CMSキング_アルバム画面開く"
        Me.CMSキング_アルバム画面開く.Size = New System.Drawing.Size(264, 38)
        Me.CMSキング_アルバム画面開く.Text = "アルバム画面を開く"
        '
        'ToolStripSeparator32
        '
        Me.ToolStripSeparator32.Name = "ToolStripSeparator32"
        Me.ToolStripSeparator32.Size = New System.Drawing.Size(261, 6)
        '
        'CMSキング_本棚から除外
        '
        Me.CMSキング_本棚から除外.Image = My.Resources.Resources._150
        Me.CMSキング_本棚から除外.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CMSキング_本棚から除外.Name = "CMSキング_本棚から除外"
        Me.CMSキング_本棚から除外.Size = New System.Drawing.Size(264, 38)
        Me.CMSキング_本棚から除外.Text = "このアルバムを本棚から除外"
        '
        'ToolStripSeparator49
        '
        Me.ToolStripSeparator49.Name = "ToolStripSeparator49"
        Me.ToolStripSeparator49.Size = New System.Drawing.Size(261, 6)
        '
        'CMSキング_新しいフォルダ
        '
        Me.CMSキング_新しいフォルダ.Image = My.Resources.Resources._2012フォルダプラス大
        Me.CMSキング_新しいフォルダ.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CMSキング_新しいフォルダ.Name = "CMSキング_新しいフォルダ"
        Me.CMSキング_新しいフォルダ.Size = New System.Drawing.Size(264, 38)
        Me.CMSキング_新しいフォルダ.Text = "新しいフォルダを作成"
        '
        'ToolStripMenuItem45
        '
        Me.ToolStripMenuItem45.Image = My.Resources.Resources._2012WINカラー
        Me.ToolStripMenuItem45.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem45.Name = "ToolStripMenuItem45"
        Me.ToolStripMenuItem45.Size = New System.Drawing.Size(264, 38)
        Me.ToolStripMenuItem45.Text = "ウインドウズでフォルダを開く（別窓）"
        '
        'Pn左
        '
        Me.Pn左.BackColor = System.Drawing.SystemColors.Control
        Me.Pn左.Controls.Add(Me.EV1)
        Me.Pn左.Controls.Add(Me.TC1)
        Me.Pn左.Controls.Add(Me.お気に入りバー)
        Me.Pn左.Controls.Add(Me.BTN開閉左)
        Me.Pn左.Controls.Add(Me.パネルバー左)
        Me.Pn左.Controls.Add(Me.周囲Lb左)
        Me.Pn左.Dock = System.Windows.Forms.DockStyle.Left
        Me.Pn左.Location = New System.Drawing.Point(0, 90)
        Me.Pn左.Name = "Pn左"
        Me.Pn左.Size = New System.Drawing.Size(230, 447)
        Me.Pn左.TabIndex = 0
        '
        'EV1
        '
        Me.EV1.BackColor = System.Drawing.Color.White
        Me.EV1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EV1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EV1.ImageIndex = 0
        Me.EV1.ImageList = Me.IL1
        Me.EV1.ItemHeight = 19
        Me.EV1.Location = New System.Drawing.Point(0, 102)
        Me.EV1.Name = "EV1"
        Me.EV1.SelectedImageIndex = 0
        Me.EV1.Size = New System.Drawing.Size(206, 345)
        Me.EV1.TabIndex = 5
        '
        'BTN開閉左
        '
        Me.BTN開閉左.BackColor = System.Drawing.Color.Navy
        Me.BTN開閉左.Dock = System.Windows.Forms.DockStyle.Top
        Me.BTN開閉左.ForeColor = System.Drawing.Color.White
        Me.BTN開閉左.Location = New System.Drawing.Point(0, 0)
        Me.BTN開閉左.Name = "BTN開閉左"
        Me.BTN開閉左.Size = New System.Drawing.Size(206, 24)
        Me.BTN開閉左.TabIndex = 7
        Me.BTN開閉左.Text = "＜＜　フォルダツリー　閉じる"
        Me.BTN開閉左.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'パネルバー左
        '
        Me.パネルバー左.BackColor = System.Drawing.Color.Navy
        Me.パネルバー左.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.パネルバー左.Cursor = System.Windows.Forms.Cursors.VSplit
        Me.パネルバー左.Dock = System.Windows.Forms.DockStyle.Right
        Me.パネルバー左.Image = My.Resources.Resources.パネル_左
        Me.パネルバー左.Location = New System.Drawing.Point(206, 0)
        Me.パネルバー左.Name = "パネルバー左"
        Me.パネルバー左.Size = New System.Drawing.Size(20, 447)
        Me.パネルバー左.TabIndex = 1
        '
        '周囲Lb左
        '
        Me.周囲Lb左.BackColor = System.Drawing.SystemColors.Control
        Me.周囲Lb左.Dock = System.Windows.Forms.DockStyle.Right
        Me.周囲Lb左.Location = New System.Drawing.Point(226, 0)
        Me.周囲Lb左.Name = "周囲Lb左"
        Me.周囲Lb左.Size = New System.Drawing.Size(4, 447)
        Me.周囲Lb左.TabIndex = 6
        '
        'Pn右
        '
        Me.Pn右.BackColor = System.Drawing.SystemColors.Control
        Me.Pn右.Controls.Add(Me.EV2)
        Me.Pn右.Controls.Add(Me.TS戻るストリップ)
        Me.Pn右.Controls.Add(Me.P右下設定)
        Me.Pn右.Controls.Add(Me.TC2)
        Me.Pn右.Controls.Add(Me.StatusStrip2)
        Me.Pn右.Controls.Add(Me.BTN開閉右)
        Me.Pn右.Controls.Add(Me.パネルバー右)
        Me.Pn右.Controls.Add(Me.周囲Lb右)
        Me.Pn右.Dock = System.Windows.Forms.DockStyle.Right
        Me.Pn右.Location = New System.Drawing.Point(1388, 90)
        Me.Pn右.Name = "Pn右"
        Me.Pn右.Size = New System.Drawing.Size(230, 447)
        Me.Pn右.TabIndex = 0
        '
        'EV2
        '
        Me.EV2.BackColor = System.Drawing.Color.White
        Me.EV2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EV2.ImageIndex = 0
        Me.EV2.ImageList = Me.IL1
        Me.EV2.ItemHeight = 18
        Me.EV2.Location = New System.Drawing.Point(24, 56)
        Me.EV2.Name = "EV2"
        Me.EV2.SelectedImageIndex = 0
        Me.EV2.Size = New System.Drawing.Size(206, 194)
        Me.EV2.TabIndex = 6
        '
        'TS戻るストリップ
        '
        Me.TS戻るストリップ.BackColor = System.Drawing.SystemColors.Control
        Me.TS戻るストリップ.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TS戻るストリップ.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.TS戻るストリップ.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSBここに戻るドロップ, Me.TSB戻る小1, Me.TSB戻る小2, Me.TSB戻る小3, Me.TSB戻る小4, Me.TSB右下ばつ})
        Me.TS戻るストリップ.Location = New System.Drawing.Point(24, 250)
        Me.TS戻るストリップ.Name = "TS戻るストリップ"
        Me.TS戻るストリップ.Size = New System.Drawing.Size(206, 27)
        Me.TS戻るストリップ.TabIndex = 15
        Me.TS戻るストリップ.Text = "ToolStrip4"
        '
        'TSBここに戻るドロップ
        '
        Me.TSBここに戻るドロップ.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBここに戻るドロップ.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.アドレスをクリアToolStripMenuItem, Me.ToolStripSeparator60, Me.TSB戻る大1, Me.TSB戻る大2, Me.TSB戻る大3, Me.TSB戻る大4})
        Me.TSBここに戻るドロップ.ForeColor = System.Drawing.Color.White
        Me.TSBここに戻るドロップ.Image = My.Resources.Resources._2012旗上げ中
        Me.TSBここに戻るドロップ.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBここに戻るドロップ.Name = "TSBここに戻るドロップ"
        Me.TSBここに戻るドロップ.Size = New System.Drawing.Size(33, 24)
        Me.TSBここに戻るドロップ.Text = "戻る"
        '
        'アドレスをクリアToolStripMenuItem
        '
        Me.アドレスをクリアToolStripMenuItem.Image = My.Resources.Resources._2012旗上げ中
        Me.アドレスをクリアToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.アドレスをクリアToolStripMenuItem.Name = "アドレスをクリアToolStripMenuItem"
        Me.アドレスをクリアToolStripMenuItem.Size = New System.Drawing.Size(193, 40)
        Me.アドレスをクリアToolStripMenuItem.Text = "「ここに戻る」の使い方"
        '
        'ToolStripSeparator60
        '
        Me.ToolStripSeparator60.Name = "ToolStripSeparator60"
        Me.ToolStripSeparator60.Size = New System.Drawing.Size(190, 6)
        '
        'TSB戻る大1
        '
        Me.TSB戻る大1.Image = My.Resources.Resources._2012旗大赤
        Me.TSB戻る大1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB戻る大1.Name = "TSB戻る大1"
        Me.TSB戻る大1.Size = New System.Drawing.Size(193, 40)
        Me.TSB戻る大1.Text = "未登録"
        '
        'TSB戻る大2
        '
        Me.TSB戻る大2.Image = My.Resources.Resources._2012旗大青
        Me.TSB戻る大2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB戻る大2.Name = "TSB戻る大2"
        Me.TSB戻る大2.Size = New System.Drawing.Size(193, 40)
        Me.TSB戻る大2.Text = "未登録"
        '
        'TSB戻る大3
        '
        Me.TSB戻る大3.Image = My.Resources.Resources._2012旗大黄
        Me.TSB戻る大3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB戻る大3.Name = "TSB戻る大3"
        Me.TSB戻る大3.Size = New System.Drawing.Size(193, 40)
        Me.TSB戻る大3.Text = "未登録"
        '
        'TSB戻る大4
        '
        Me.TSB戻る大4.Image = My.Resources.Resources._2012旗大緑
        Me.TSB戻る大4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB戻る大4.Name = "TSB戻る大4"
        Me.TSB戻る大4.Size = New System.Drawing.Size(193, 40)
        Me.TSB戻る大4.Text = "未登録"
        '
        'TSB戻る小1
        '
        Me.TSB戻る小1.Image = My.Resources.Resources._2012旗小白
        Me.TSB戻る小1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB戻る小1.Name = "TSB戻る小1"
        Me.TSB戻る小1.Size = New System.Drawing.Size(24, 24)
        '
        'TSB戻る小2
        '
        Me.TSB戻る小2.Image = My.Resources.Resources._2012旗小白
        Me.TSB戻る小2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB戻る小2.Name = "TSB戻る小2"
        Me.TSB戻る小2.Size = New System.Drawing.Size(24, 24)
        '
        'TSB戻る小3
        '
        Me.TSB戻る小3.Image = My.Resources.Resources._2012旗小白
        Me.TSB戻る小3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB戻る小3.Name = "TSB戻る小3"
        Me.TSB戻る小3.Size = New System.Drawing.Size(24, 24)
        '
        'TSB戻る小4
        '
        Me.TSB戻る小4.Image = My.Resources.Resources._2012旗小白
        Me.TSB戻る小4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB戻る小4.Name = "TSB戻る小4"
        Me.TSB戻る小4.Size = New System.Drawing.Size(24, 24)
        '
        'TSB右下ばつ
        '
        Me.TSB右下ばつ.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TSB右下ばつ.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSB右下ばつ.Image = My.Resources.Resources._2012ヘルプバー呼出
        Me.TSB右下ばつ.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB右下ばつ.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB右下ばつ.Name = "TSB右下ばつ"
        Me.TSB右下ばつ.Size = New System.Drawing.Size(23, 24)
        Me.TSB右下ばつ.Text = "ToolStripButton5"
        '
        'P右下設定
        '
        Me.P右下設定.Controls.Add(Me.Pチェックパネル)
        Me.P右下設定.Controls.Add(Me.SCコピペ)
        Me.P右下設定.Controls.Add(Me.Label2)
        Me.P右下設定.Controls.Add(Me.StatusStrip1)
        Me.P右下設定.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.P右下設定.Location = New System.Drawing.Point(24, 277)
        Me.P右下設定.Name = "P右下設定"
        Me.P右下設定.Size = New System.Drawing.Size(206, 148)
        Me.P右下設定.TabIndex = 14
        '
        'Pチェックパネル
        '
        Me.Pチェックパネル.BackColor = System.Drawing.Color.Silver
        Me.Pチェックパネル.Controls.Add(Me.CH設定作らない)
        Me.Pチェックパネル.Controls.Add(Me.Ch設定を隠しファイル)
        Me.Pチェックパネル.Controls.Add(Me.Chツリー展開)
        Me.Pチェックパネル.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pチェックパネル.Location = New System.Drawing.Point(0, 14)
        Me.Pチェックパネル.Name = "Pチェックパネル"
        Me.Pチェックパネル.Size = New System.Drawing.Size(206, 84)
        Me.Pチェックパネル.TabIndex = 9
        '
        'CH設定作らない
        '
        Me.CH設定作らない.AutoCheck = False
        Me.CH設定作らない.AutoSize = True
        Me.CH設定作らない.Location = New System.Drawing.Point(8, 23)
        Me.CH設定作らない.Margin = New System.Windows.Forms.Padding(5, 1, 1, 1)
        Me.CH設定作らない.Name = "CH設定作らない"
        Me.CH設定作らない.Size = New System.Drawing.Size(125, 16)
        Me.CH設定作らない.TabIndex = 1
        Me.CH設定作らない.Text = "ﾃﾞｰﾀﾌｧｲﾙを作らない"
        Me.CH設定作らない.UseVisualStyleBackColor = True
        '
        'Ch設定を隠しファイル
        '
        Me.Ch設定を隠しファイル.AutoCheck = False
        Me.Ch設定を隠しファイル.AutoSize = True
        Me.Ch設定を隠しファイル.Location = New System.Drawing.Point(8, 41)
        Me.Ch設定を隠しファイル.Margin = New System.Windows.Forms.Padding(5, 1, 1, 1)
        Me.Ch設定を隠しファイル.Name = "Ch設定を隠しファイル"
        Me.Ch設定を隠しファイル.Size = New System.Drawing.Size(134, 16)
        Me.Ch設定を隠しファイル.TabIndex = 3
        Me.Ch設定を隠しファイル.Text = "ﾃﾞｰﾀを隠しﾌｧｲﾙにする"
        Me.Ch設定を隠しファイル.UseVisualStyleBackColor = True
        '
        'Chツリー展開
        '
        Me.Chツリー展開.AutoCheck = False
        Me.Chツリー展開.AutoSize = True
        Me.Chツリー展開.Location = New System.Drawing.Point(8, 59)
        Me.Chツリー展開.Margin = New System.Windows.Forms.Padding(5, 1, 1, 1)
        Me.Chツリー展開.Name = "Chツリー展開"
        Me.Chツリー展開.Size = New System.Drawing.Size(140, 16)
        Me.Chツリー展開.TabIndex = 2
        Me.Chツリー展開.Text = "ﾄﾞﾗｯｸﾞ中ﾂﾘｰを展開する"
        Me.Chツリー展開.UseVisualStyleBackColor = True
        '
        'SCコピペ
        '
        Me.SCコピペ.BackColor = System.Drawing.Color.Silver
        Me.SCコピペ.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SCコピペ.Location = New System.Drawing.Point(0, 98)
        Me.SCコピペ.Name = "SCコピペ"
        '
        'SCコピペ.Panel1
        '
        Me.SCコピペ.Panel1.Controls.Add(Me.Chコピペ上書き)
        Me.SCコピペ.Panel1.Controls.Add(Me.Label3)
        '
        'SCコピペ.Panel2
        '
        Me.SCコピペ.Panel2.Controls.Add(Me.Lbタイトルコピペ文字列)
        Me.SCコピペ.Panel2.Controls.Add(Me.LBコメントコピペ文字列)
        Me.SCコピペ.Size = New System.Drawing.Size(206, 28)
        Me.SCコピペ.SplitterDistance = 75
        Me.SCコピペ.TabIndex = 9
        '
        'Chコピペ上書き
        '
        Me.Chコピペ上書き.AutoCheck = False
        Me.Chコピペ上書き.AutoSize = True
        Me.Chコピペ上書き.BackColor = System.Drawing.Color.Transparent
        Me.Chコピペ上書き.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Chコピペ上書き.Location = New System.Drawing.Point(18, 0)
        Me.Chコピペ上書き.Margin = New System.Windows.Forms.Padding(5, 5, 1, 1)
        Me.Chコピペ上書き.Name = "Chコピペ上書き"
        Me.Chコピペ上書き.Size = New System.Drawing.Size(57, 28)
        Me.Chコピペ上書き.TabIndex = 10
        Me.Chコピペ上書き.Text = "追記"
        Me.Chコピペ上書き.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.DimGray
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Khaki
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(18, 28)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "コピペ"
        '
        'Lbタイトルコピペ文字列
        '
        Me.Lbタイトルコピペ文字列.BackColor = System.Drawing.Color.Transparent
        Me.Lbタイトルコピペ文字列.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbタイトルコピペ文字列.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lbタイトルコピペ文字列.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbタイトルコピペ文字列.ForeColor = System.Drawing.Color.Black
        Me.Lbタイトルコピペ文字列.Location = New System.Drawing.Point(0, 0)
        Me.Lbタイトルコピペ文字列.Name = "Lbタイトルコピペ文字列"
        Me.Lbタイトルコピペ文字列.Size = New System.Drawing.Size(127, 16)
        Me.Lbタイトルコピペ文字列.TabIndex = 4
        Me.Lbタイトルコピペ文字列.Text = "タイトル欄コピペ文字列"
        '
        'LBコメントコピペ文字列
        '
        Me.LBコメントコピペ文字列.BackColor = System.Drawing.Color.Transparent
        Me.LBコメントコピペ文字列.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LBコメントコピペ文字列.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LBコメントコピペ文字列.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBコメントコピペ文字列.ForeColor = System.Drawing.Color.Black
        Me.LBコメントコピペ文字列.Location = New System.Drawing.Point(0, 16)
        Me.LBコメントコピペ文字列.Name = "LBコメントコピペ文字列"
        Me.LBコメントコピペ文字列.Size = New System.Drawing.Size(127, 12)
        Me.LBコメントコピペ文字列.TabIndex = 5
        Me.LBコメントコピペ文字列.Text = "コメント欄コピペ文字列"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(206, 14)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "動作設定"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.StatusStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TB無料か製品か, Me.ライセンスBOX, Me.保存形式})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 126)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.StatusStrip1.Size = New System.Drawing.Size(206, 22)
        Me.StatusStrip1.TabIndex = 8
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'TB無料か製品か
        '
        Me.TB無料か製品か.BackColor = System.Drawing.Color.Transparent
        Me.TB無料か製品か.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TB無料か製品か.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TB無料か製品か.Image = CType(resources.GetObject("TB無料か製品か.Image"), System.Drawing.Image)
        Me.TB無料か製品か.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TB無料か製品か.Name = "TB無料か製品か"
        Me.TB無料か製品か.Size = New System.Drawing.Size(59, 20)
        Me.TB無料か製品か.Text = "登録有無"
        '
        'ライセンスBOX
        '
        Me.ライセンスBOX.BackColor = System.Drawing.Color.Transparent
        Me.ライセンスBOX.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ライセンスBOX.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ライセンスBOX.Image = CType(resources.GetObject("ライセンスBOX.Image"), System.Drawing.Image)
        Me.ライセンスBOX.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ライセンスBOX.Name = "ライセンスBOX"
        Me.ライセンスBOX.Size = New System.Drawing.Size(47, 20)
        Me.ライセンスBOX.Text = "登録済"
        '
        '保存形式
        '
        Me.保存形式.BackColor = System.Drawing.Color.Transparent
        Me.保存形式.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.保存形式.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.保存形式.Image = CType(resources.GetObject("保存形式.Image"), System.Drawing.Image)
        Me.保存形式.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.保存形式.Name = "保存形式"
        Me.保存形式.Size = New System.Drawing.Size(59, 20)
        Me.保存形式.Text = "ﾃｷｽﾄ方式"
        '
        'StatusStrip2
        '
        Me.StatusStrip2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.StatusStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.枚数BOX})
        Me.StatusStrip2.Location = New System.Drawing.Point(24, 425)
        Me.StatusStrip2.Name = "StatusStrip2"
        Me.StatusStrip2.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.StatusStrip2.Size = New System.Drawing.Size(206, 22)
        Me.StatusStrip2.TabIndex = 9
        Me.StatusStrip2.Text = "StatusStrip2"
        '
        '枚数BOX
        '
        Me.枚数BOX.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.枚数BOX.BackColor = System.Drawing.Color.Transparent
        Me.枚数BOX.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.枚数BOX.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.枚数BOX.Image = CType(resources.GetObject("枚数BOX.Image"), System.Drawing.Image)
        Me.枚数BOX.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.枚数BOX.Name = "枚数BOX"
        Me.枚数BOX.Size = New System.Drawing.Size(83, 20)
        Me.枚数BOX.Text = "（写真●枚）"
        '
        'BTN開閉右
        '
        Me.BTN開閉右.BackColor = System.Drawing.Color.Red
        Me.BTN開閉右.Dock = System.Windows.Forms.DockStyle.Top
        Me.BTN開閉右.ForeColor = System.Drawing.Color.White
        Me.BTN開閉右.Location = New System.Drawing.Point(24, 0)
        Me.BTN開閉右.Name = "BTN開閉右"
        Me.BTN開閉右.Size = New System.Drawing.Size(206, 24)
        Me.BTN開閉右.TabIndex = 16
        Me.BTN開閉右.Text = "仕分け先ツリー　閉じる　＞＞"
        Me.BTN開閉右.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'パネルバー右
        '
        Me.パネルバー右.BackColor = System.Drawing.Color.Red
        Me.パネルバー右.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.パネルバー右.Cursor = System.Windows.Forms.Cursors.VSplit
        Me.パネルバー右.Dock = System.Windows.Forms.DockStyle.Left
        Me.パネルバー右.Image = My.Resources.Resources.パネル_左
        Me.パネルバー右.Location = New System.Drawing.Point(4, 0)
        Me.パネルバー右.Name = "パネルバー右"
        Me.パネルバー右.Size = New System.Drawing.Size(20, 447)
        Me.パネルバー右.TabIndex = 2
        '
        '周囲Lb右
        '
        Me.周囲Lb右.BackColor = System.Drawing.SystemColors.Control
        Me.周囲Lb右.Dock = System.Windows.Forms.DockStyle.Left
        Me.周囲Lb右.Location = New System.Drawing.Point(0, 0)
        Me.周囲Lb右.Name = "周囲Lb右"
        Me.周囲Lb右.Size = New System.Drawing.Size(4, 447)
        Me.周囲Lb右.TabIndex = 7
        '
        'Pnメインコンテナ
        '
        Me.Pnメインコンテナ.Controls.Add(Me.通知バー3)
        Me.Pnメインコンテナ.Controls.Add(Me.段組用マスク)
        Me.Pnメインコンテナ.Controls.Add(Me.Pn1)
        Me.Pnメインコンテナ.Controls.Add(Me.PN起動時)
        Me.Pnメインコンテナ.Controls.Add(Me.Label1)
        Me.Pnメインコンテナ.Controls.Add(Me.周囲Lb上)
        Me.Pnメインコンテナ.Controls.Add(Me.通知バー2)
        Me.Pnメインコンテナ.Controls.Add(Me.上バーメイン中)
        Me.Pnメインコンテナ.Controls.Add(Me.上バーTS編集)
        Me.Pnメインコンテナ.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pnメインコンテナ.Location = New System.Drawing.Point(230, 90)
        Me.Pnメインコンテナ.Name = "Pnメインコンテナ"
        Me.Pnメインコンテナ.Size = New System.Drawing.Size(1158, 447)
        Me.Pnメインコンテナ.TabIndex = 0
        '
        '通知バー3
        '
        Me.通知バー3.BackColor = System.Drawing.SystemColors.Control
        Me.通知バー3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.通知バー3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.通知バー3ボタン})
        Me.通知バー3.Location = New System.Drawing.Point(69, 413)
        Me.通知バー3.Name = "通知バー3"
        Me.通知バー3.Size = New System.Drawing.Size(914, 34)
        Me.通知バー3.TabIndex = 9
        Me.通知バー3.Text = "ToolStrip1"
        Me.通知バー3.Visible = False
        '
        '通知バー3ボタン
        '
        Me.通知バー3ボタン.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.通知バー3ボタン.Font = New System.Drawing.Font("メイリオ", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.通知バー3ボタン.ForeColor = System.Drawing.Color.Fuchsia
        Me.通知バー3ボタン.Name = "通知バー3ボタン"
        Me.通知バー3ボタン.Size = New System.Drawing.Size(434, 31)
        Me.通知バー3ボタン.Text = "――――▼もっと下の写真を見る▼――――"
        '
        'PN起動時
        '
        Me.PN起動時.BackColor = System.Drawing.Color.Blue
        Me.PN起動時.Controls.Add(Me.L初期警告上)
        Me.PN起動時.Controls.Add(Me.L初期ボタンボタン押せ)
        Me.PN起動時.Dock = System.Windows.Forms.DockStyle.Top
        Me.PN起動時.Location = New System.Drawing.Point(69, 50)
        Me.PN起動時.Name = "PN起動時"
        Me.PN起動時.Size = New System.Drawing.Size(1089, 200)
        Me.PN起動時.TabIndex = 0
        '
        'L初期警告上
        '
        Me.L初期警告上.BackColor = System.Drawing.Color.White
        Me.L初期警告上.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L初期警告上.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L初期警告上.Font = New System.Drawing.Font("Meiryo UI", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.L初期警告上.ForeColor = System.Drawing.Color.Violet
        Me.L初期警告上.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.L初期警告上.Location = New System.Drawing.Point(0, 0)
        Me.L初期警告上.Name = "L初期警告上"
        Me.L初期警告上.Size = New System.Drawing.Size(1089, 200)
        Me.L初期警告上.TabIndex = 3
        Me.L初期警告上.Text = vbCrLf & vbCrLf & "現在、「データ保存モード」が「オフ」です。" & vbCrLf & "文字や図を書くときなど　「オン」　にしてください。" & vbCrLf & vbCrLf & vbCrLf & "この表示はクリックで消えます"
        Me.L初期警告上.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'L初期ボタンボタン押せ
        '
        Me.L初期ボタンボタン押せ.BackColor = System.Drawing.Color.White
        Me.L初期ボタンボタン押せ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L初期ボタンボタン押せ.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L初期ボタンボタン押せ.Font = New System.Drawing.Font("Meiryo UI", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.L初期ボタンボタン押せ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L初期ボタンボタン押せ.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.L初期ボタンボタン押せ.Location = New System.Drawing.Point(0, 0)
        Me.L初期ボタンボタン押せ.Name = "L初期ボタンボタン押せ"
        Me.L初期ボタンボタン押せ.Size = New System.Drawing.Size(1089, 200)
        Me.L初期ボタンボタン押せ.TabIndex = 0
        Me.L初期ボタンボタン押せ.Text = vbCrLf & vbCrLf & "左のフォルダツリーから" & vbCrLf & vbCrLf & "写真のあるフォルダを開いて" & vbCrLf & vbCrLf & "「写真帳にする」ボタンを押してください"
        Me.L初期ボタンボタン押せ.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '周囲Lb上
        '
        Me.周囲Lb上.BackColor = System.Drawing.SystemColors.Control
        Me.周囲Lb上.Dock = System.Windows.Forms.DockStyle.Top
        Me.周囲Lb上.Location = New System.Drawing.Point(69, 46)
        Me.周囲Lb上.Name = "周囲Lb上"
        Me.周囲Lb上.Size = New System.Drawing.Size(1089, 4)
        Me.周囲Lb上.TabIndex = 0
        '
        '通知バー2
        '
        Me.通知バー2.BackColor = System.Drawing.SystemColors.Control
        Me.通知バー2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.通知バー2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.通知バーのラベル２, Me.通知バーのバー２})
        Me.通知バー2.Location = New System.Drawing.Point(69, 389)
        Me.通知バー2.Name = "通知バー2"
        Me.通知バー2.Size = New System.Drawing.Size(914, 58)
        Me.通知バー2.TabIndex = 0
        Me.通知バー2.Text = "ToolStrip1"
        Me.通知バー2.Visible = False
        '
        '通知バーのラベル２
        '
        Me.通知バーのラベル２.Font = New System.Drawing.Font("メイリオ", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.通知バーのラベル２.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.通知バーのラベル２.Name = "通知バーのラベル２"
        Me.通知バーのラベル２.Size = New System.Drawing.Size(542, 55)
        Me.通知バーのラベル２.Text = "準備中。フリーズしてません。"
        '
        '上バーTS編集
        '
        Me.上バーTS編集.BackColor = System.Drawing.SystemColors.Control
        Me.上バーTS編集.Dock = System.Windows.Forms.DockStyle.Left
        Me.上バーTS編集.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.上バーTS編集.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.編集バーBTN20開閉, Me.ToolStripSeparator87, Me.編集バーBTN１見る, Me.ToolStripSeparator76, Me.編集バーBTN２比べ, Me.編集バーBTN３束ね, Me.編集バーBTN４移す, Me.ToolStripSeparator71, Me.編集バーBTN５コピタイ, Me.編集バーBTN７コピコメ, Me.編集バーBTN６貼りタイ, Me.編集バーBTN８貼りコメ, Me.ToolStripSeparator77, Me.編集バーBTN９一括, Me.ToolStripSeparator72, Me.編集バーBTN10色白, Me.編集バーBTN11色緑, Me.編集バーBTN12色赤, Me.ToolStripSeparator80, Me.編集バーBTN13縮め, Me.編集バーBTN14明る, Me.編集バーBTN15左回り, Me.編集バーBTN16回り180, Me.編集バーBTN18右回り, Me.ToolStripSeparator85, Me.編集バーBTN19余白, Me.ToolStripSeparator78})
        Me.上バーTS編集.Location = New System.Drawing.Point(0, 0)
        Me.上バーTS編集.Name = "上バーTS編集"
        Me.上バーTS編集.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.上バーTS編集.Size = New System.Drawing.Size(69, 447)
        Me.上バーTS編集.TabIndex = 0
        Me.上バーTS編集.Text = "ToolStrip1"
        '
        '編集バーBTN20開閉
        '
        Me.編集バーBTN20開閉.BackColor = System.Drawing.Color.WhiteSmoke
        Me.編集バーBTN20開閉.ForeColor = System.Drawing.Color.Black
        Me.編集バーBTN20開閉.Image = My.Resources.Resources._2012閉じるボタン小
        Me.編集バーBTN20開閉.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.編集バーBTN20開閉.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.編集バーBTN20開閉.Name = "編集バーBTN20開閉"
        Me.編集バーBTN20開閉.Size = New System.Drawing.Size(66, 29)
        Me.編集バーBTN20開閉.Text = "閉"
        Me.編集バーBTN20開閉.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator87
        '
        Me.ToolStripSeparator87.Name = "ToolStripSeparator87"
        Me.ToolStripSeparator87.Size = New System.Drawing.Size(66, 6)
        '
        '編集バーBTN１見る
        '
        Me.編集バーBTN１見る.Image = CType(resources.GetObject("編集バーBTN１見る.Image"), System.Drawing.Image)
        Me.編集バーBTN１見る.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.編集バーBTN１見る.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.編集バーBTN１見る.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.編集バーBTN１見る.Name = "編集バーBTN１見る"
        Me.編集バーBTN１見る.Size = New System.Drawing.Size(66, 27)
        Me.編集バーBTN１見る.Text = "見る"
        Me.編集バーBTN１見る.ToolTipText = "写真を見る"
        '
        'ToolStripSeparator76
        '
        Me.ToolStripSeparator76.Name = "ToolStripSeparator76"
        Me.ToolStripSeparator76.Size = New System.Drawing.Size(66, 6)
        '
        '編集バーBTN２比べ
        '
        Me.編集バーBTN２比べ.Image = CType(resources.GetObject("編集バーBTN２比べ.Image"), System.Drawing.Image)
        Me.編集バーBTN２比べ.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.編集バーBTN２比べ.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.編集バーBTN２比べ.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.編集バーBTN２比べ.Name = "編集バーBTN２比べ"
        Me.編集バーBTN２比べ.Size = New System.Drawing.Size(66, 28)
        Me.編集バーBTN２比べ.Text = "比べ"
        Me.編集バーBTN２比べ.ToolTipText = "写真を比べる"
        '
        '編集バーBTN３束ね
        '
        Me.編集バーBTN３束ね.Image = CType(resources.GetObject("編集バーBTN３束ね.Image"), System.Drawing.Image)
        Me.編集バーBTN３束ね.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.編集バーBTN３束ね.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.編集バーBTN３束ね.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.編集バーBTN３束ね.Name = "編集バーBTN３束ね"
        Me.編集バーBTN３束ね.Size = New System.Drawing.Size(66, 26)
        Me.編集バーBTN３束ね.Text = "束ね"
        Me.編集バーBTN３束ね.ToolTipText = "写真をフォルダに束ねる"
        '
        '編集バーBTN４移す
        '
        Me.編集バーBTN４移す.Image = CType(resources.GetObject("編集バーBTN４移す.Image"), System.Drawing.Image)
        Me.編集バーBTN４移す.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.編集バーBTN４移す.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.編集バーBTN４移す.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.編集バーBTN４移す.Name = "編集バーBTN４移す"
        Me.編集バーBTN４移す.Size = New System.Drawing.Size(66, 27)
        Me.編集バーBTN４移す.Text = "移す"
        Me.編集バーBTN４移す.ToolTipText = "ひとつ上のフォルダに移す"
        '
        'ToolStripSeparator71
        '
        Me.ToolStripSeparator71.Name = "ToolStripSeparator71"
        Me.ToolStripSeparator71.Size = New System.Drawing.Size(66, 6)
        '
        '編集バーBTN５コピタイ
        '
        Me.編集バーBTN５コピタイ.Image = CType(resources.GetObject("編集バーBTN５コピタイ.Image"), System.Drawing.Image)
        Me.編集バーBTN５コピタイ.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.編集バーBTN５コピタイ.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.編集バーBTN５コピタイ.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.編集バーBTN５コピタイ.Name = "編集バーBTN５コピタイ"
        Me.編集バーBTN５コピタイ.Size = New System.Drawing.Size(66, 27)
        Me.編集バーBTN５コピタイ.Text = "コピ"
        Me.編集バーBTN５コピタイ.ToolTipText = "タイトル欄のコピー"
        '
        '編集バーBTN７コピコメ
        '
        Me.編集バーBTN７コピコメ.Image = CType(resources.GetObject("編集バーBTN７コピコメ.Image"), System.Drawing.Image)
        Me.編集バーBTN７コピコメ.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.編集バーBTN７コピコメ.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.編集バーBTN７コピコメ.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.編集バーBTN７コピコメ.Name = "編集バーBTN７コピコメ"
        Me.編集バーBTN７コピコメ.Size = New System.Drawing.Size(66, 28)
        Me.編集バーBTN７コピコメ.Text = "貼付"
        Me.編集バーBTN７コピコメ.ToolTipText = "コメント欄をコピー"
        '
        '編集バーBTN６貼りタイ
        '
        Me.編集バーBTN６貼りタイ.Image = CType(resources.GetObject("編集バーBTN６貼りタイ.Image"), System.Drawing.Image)
        Me.編集バーBTN６貼りタイ.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.編集バーBTN６貼りタイ.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.編集バーBTN６貼りタイ.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.編集バーBTN６貼りタイ.Name = "編集バーBTN６貼りタイ"
        Me.編集バーBTN６貼りタイ.Size = New System.Drawing.Size(66, 26)
        Me.編集バーBTN６貼りタイ.Text = "貼ﾀｲ"
        Me.編集バーBTN６貼りタイ.ToolTipText = "タイトル欄に貼付け"
        '
        '編集バーBTN８貼りコメ
        '
        Me.編集バーBTN８貼りコメ.Image = CType(resources.GetObject("編集バーBTN８貼りコメ.Image"), System.Drawing.Image)
        Me.編集バーBTN８貼りコメ.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.編集バーBTN８貼りコメ.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.編集バーBTN８貼りコメ.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.編集バーBTN８貼りコメ.Name = "編集バーBTN８貼りコメ"
        Me.編集バーBTN８貼りコメ.Size = New System.Drawing.Size(66, 26)
        Me.編集バーBTN８貼りコメ.Text = "貼ｺﾒ"
        Me.編集バーBTN８貼りコメ.ToolTipText = "コメント欄に貼付け"
        '
        'ToolStripSeparator77
        '
        Me.ToolStripSeparator77.Name = "ToolStripSeparator77"
        Me.ToolStripSeparator77.Size = New System.Drawing.Size(66, 6)
        '
        '編集バーBTN９一括
        '
        Me.編集バーBTN９一括.Image = CType(resources.GetObject("編集バーBTN９一括.Image"), System.Drawing.Image)
        Me.編集バーBTN９一括.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.編集バーBTN９一括.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.編集バーBTN９一括.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.編集バーBTN９一括.Name = "編集バーBTN９一括"
        Me.編集バーBTN９一括.Size = New System.Drawing.Size(66, 27)
        Me.編集バーBTN９一括.Text = "文字"
        Me.編集バーBTN９一括.ToolTipText = "文字の一括入力"
        '
        'ToolStripSeparator72
        '
        Me.ToolStripSeparator72.Name = "ToolStripSeparator72"
        Me.ToolStripSeparator72.Size = New System.Drawing.Size(66, 6)
        '
        '編集バーBTN10色白
        '
        Me.編集バーBTN10色白.Image = CType(resources.GetObject("編集バーBTN10色白.Image"), System.Drawing.Image)
        Me.編集バーBTN10色白.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.編集バーBTN10色白.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.編集バーBTN10色白.Name = "編集バーBTN10色白"
        Me.編集バーBTN10色白.Size = New System.Drawing.Size(66, 22)
        Me.編集バーBTN10色白.Text = "白"
        '
        '編集バーBTN11色緑
        '
        Me.編集バーBTN11色緑.Image = CType(resources.GetObject("編集バーBTN11色緑.Image"), System.Drawing.Image)
        Me.編集バーBTN11色緑.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.編集バーBTN11色緑.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.編集バーBTN11色緑.Name = "編集バーBTN11色緑"
        Me.編集バーBTN11色緑.Size = New System.Drawing.Size(66, 20)
        Me.編集バーBTN11色緑.Text = "緑"
        '
        '編集バーBTN12色赤
        '
        Me.編集バーBTN12色赤.Image = CType(resources.GetObject("編集バーBTN12色赤.Image"), System.Drawing.Image)
        Me.編集バーBTN12色赤.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.編集バーBTN12色赤.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.編集バーBTN12色赤.Name = "編集バーBTN12色赤"
        Me.編集バーBTN12色赤.Size = New System.Drawing.Size(66, 20)
        Me.編集バーBTN12色赤.Text = "赤"
        '
        'ToolStripSeparator80
        '
        Me.ToolStripSeparator80.Name = "ToolStripSeparator80"
        Me.ToolStripSeparator80.Size = New System.Drawing.Size(66, 6)
        '
        '編集バーBTN13縮め
        '
        Me.編集バーBTN13縮め.Image = My.Resources.Resources._2101リサイズ24
        Me.編集バーBTN13縮め.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.編集バーBTN13縮め.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.編集バーBTN13縮め.Name = "編集バーBTN13縮め"
        Me.編集バーBTN13縮め.Size = New System.Drawing.Size(57, 28)
        Me.編集バーBTN13縮め.Text = "縮め"
        Me.編集バーBTN13縮め.ToolTipText = "画像サイズを縮小"
        '
        '編集バーBTN14明る
        '
        Me.編集バーBTN14明る.Image = My.Resources.Resources._2011_点灯
        Me.編集バーBTN14明る.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.編集バーBTN14明る.Name = "編集バーBTN14明る"
        Me.編集バーBTN14明る.Size = New System.Drawing.Size(52, 24)
        Me.編集バーBTN14明る.Text = "明る"
        Me.編集バーBTN14明る.ToolTipText = "明るさを修正"
        '
        '編集バーBTN15左回り
        '
        Me.編集バーBTN15左回り.BackColor = System.Drawing.Color.Transparent
        Me.編集バーBTN15左回り.Image = My.Resources.Resources.回転_左
        Me.編集バーBTN15左回り.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.編集バーBTN15左回り.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.編集バーBTN15左回り.Name = "編集バーBTN15左回り"
        Me.編集バーBTN15左回り.Size = New System.Drawing.Size(51, 20)
        Me.編集バーBTN15左回り.Text = "左回"
        '
        '編集バーBTN16回り180
        '
        Me.編集バーBTN16回り180.BackColor = System.Drawing.Color.Transparent
        Me.編集バーBTN16回り180.Image = My.Resources.Resources.回転_１８０
        Me.編集バーBTN16回り180.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.編集バーBTN16回り180.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.編集バーBTN16回り180.Name = "編集バーBTN16回り180"
        Me.編集バーBTN16回り180.Size = New System.Drawing.Size(45, 20)
        Me.編集バーBTN16回り180.Text = "180"
        '
        '編集バーBTN18右回り
        '
        Me.編集バーBTN18右回り.BackColor = System.Drawing.Color.Transparent
        Me.編集バーBTN18右回り.Image = My.Resources.Resources.回転_右
        Me.編集バーBTN18右回り.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.編集バーBTN18右回り.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.編集バーBTN18右回り.Name = "編集バーBTN18右回り"
        Me.編集バーBTN18右回り.Size = New System.Drawing.Size(51, 20)
        Me.編集バーBTN18右回り.Text = "右回"
        '
        'ToolStripSeparator85
        '
        Me.ToolStripSeparator85.Name = "ToolStripSeparator85"
        Me.ToolStripSeparator85.Size = New System.Drawing.Size(66, 6)
        '
        '編集バーBTN19余白
        '
        Me.編集バーBTN19余白.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem13, Me.ToolStripSeparator79, Me.ToolStripMenuItem34})
        Me.編集バーBTN19余白.Image = My.Resources.Resources._2101余白24
        Me.編集バーBTN19余白.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.編集バーBTN19余白.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.編集バーBTN19余白.Name = "編集バーBTN19余白"
        Me.編集バーBTN19余白.Size = New System.Drawing.Size(68, 27)
        Me.編集バーBTN19余白.Text = "余白"
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Image = My.Resources.Resources._2012余白小
        Me.ToolStripMenuItem13.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(202, 22)
        Me.ToolStripMenuItem13.Text = "余白写真を挿入する"
        '
        'ToolStripSeparator79
        '
        Me.ToolStripSeparator79.Name = "ToolStripSeparator79"
        Me.ToolStripSeparator79.Size = New System.Drawing.Size(199, 6)
        '
        'ToolStripMenuItem34
        '
        Me.ToolStripMenuItem34.Image = My.Resources.Resources._2012写真アイコン
        Me.ToolStripMenuItem34.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem34.Name = "ToolStripMenuItem34"
        Me.ToolStripMenuItem34.Size = New System.Drawing.Size(202, 22)
        Me.ToolStripMenuItem34.Text = "オリジナル余白写真の登録"
        '
        'ToolStripSeparator78
        '
        Me.ToolStripSeparator78.Name = "ToolStripSeparator78"
        Me.ToolStripSeparator78.Size = New System.Drawing.Size(6, 46)
        '
        'CMS取込2
        '
        Me.CMS取込2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.CMS取込2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CMSBTNコピ２, Me.ToolStripSeparator65, Me.ToolStripMenuItem47, Me.月単位でフォルダをまとめるToolStripMenuItem})
        Me.CMS取込2.Name = "CMS取込1"
        Me.CMS取込2.Size = New System.Drawing.Size(314, 124)
        '
        'CMSBTNコピ２
        '
        Me.CMSBTNコピ２.Image = My.Resources.Resources._2011フォルダカレンダー
        Me.CMSBTNコピ２.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CMSBTNコピ２.Name = "CMSBTNコピ２"
        Me.CMSBTNコピ２.Size = New System.Drawing.Size(313, 38)
        Me.CMSBTNコピ２.Text = "カレンダーフォルダ(コピー先２)の場所を変更する"
        '
        'ToolStripSeparator65
        '
        Me.ToolStripSeparator65.Name = "ToolStripSeparator65"
        Me.ToolStripSeparator65.Size = New System.Drawing.Size(310, 6)
        '
        'ToolStripMenuItem47
        '
        Me.ToolStripMenuItem47.Image = My.Resources.Resources._2012WINカラー
        Me.ToolStripMenuItem47.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem47.Name = "ToolStripMenuItem47"
        Me.ToolStripMenuItem47.Size = New System.Drawing.Size(313, 38)
        Me.ToolStripMenuItem47.Text = "ウインドウズでフォルダを開く（別窓）"
        '
        '月単位でフォルダをまとめるToolStripMenuItem
        '
        Me.月単位でフォルダをまとめるToolStripMenuItem.Image = My.Resources.Resources._644
        Me.月単位でフォルダをまとめるToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.月単位でフォルダをまとめるToolStripMenuItem.Name = "月単位でフォルダをまとめるToolStripMenuItem"
        Me.月単位でフォルダをまとめるToolStripMenuItem.Size = New System.Drawing.Size(313, 38)
        Me.月単位でフォルダをまとめるToolStripMenuItem.Text = "月単位でフォルダをまとめる"
        '
        'CMS本棚モード
        '
        Me.CMS本棚モード.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.CMS本棚モード.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem57})
        Me.CMS本棚モード.Name = "CMS取込1"
        Me.CMS本棚モード.Size = New System.Drawing.Size(164, 34)
        '
        'ToolStripMenuItem57
        '
        Me.ToolStripMenuItem57.Image = My.Resources.Resources._578
        Me.ToolStripMenuItem57.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem57.Name = "ToolStripMenuItem57"
        Me.ToolStripMenuItem57.Size = New System.Drawing.Size(163, 30)
        Me.ToolStripMenuItem57.Text = "本棚モード呼出し"
        '
        '上バーメイン上
        '
        Me.上バーメイン上.BackColor = System.Drawing.SystemColors.Control
        Me.上バーメイン上.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.上バーメイン上.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.上バーメイン上.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSB本棚モード新, Me.TSB左下写真, Me.TSB左下取込, Me.TSS5左下バー, Me.ノーマルBTN安藤安藤, Me.ノーマルBTN安藤里道, Me.ToolStripSeparator94, Me.TSB2元に戻す, Me.TSB3やり直し, Me.TSB4フォルダ上へ, Me.ToolStripSeparator64, Me.更新ボタン, Me.アドレスバー, Me.ノーマルTB203移動, Me.ToolStripSeparator51, Me.ノーマルBTN履歴, Me.ToolStripSeparator16, Me.ToolStripButton2, Me.TSB教えてボタン, Me.ノーマルBTN左ツール展開, Me.ToolStripButton1})
        Me.上バーメイン上.Location = New System.Drawing.Point(0, 51)
        Me.上バーメイン上.Name = "上バーメイン上"
        Me.上バーメイン上.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.上バーメイン上.Size = New System.Drawing.Size(1618, 39)
        Me.上バーメイン上.TabIndex = 10
        Me.上バーメイン上.Text = "ToolStrip1"
        '
        'TSB本棚モード新
        '
        Me.TSB本棚モード新.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TSB本棚モード新.AutoSize = False
        Me.TSB本棚モード新.BackColor = System.Drawing.Color.Black
        Me.TSB本棚モード新.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSB本棚モード新.ForeColor = System.Drawing.Color.White
        Me.TSB本棚モード新.Image = My.Resources.Resources._2012メインアイコン中本棚
        Me.TSB本棚モード新.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB本棚モード新.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB本棚モード新.Name = "TSB本棚モード新"
        Me.TSB本棚モード新.Size = New System.Drawing.Size(200, 36)
        Me.TSB本棚モード新.Text = "本棚モード"
        '
        'TSB左下写真
        '
        Me.TSB左下写真.AutoSize = False
        Me.TSB左下写真.BackColor = System.Drawing.SystemColors.Control
        Me.TSB左下写真.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator29, Me.ファイルToolStripMenuItem, Me.編集ToolStripMenuItem, Me.表示ToolStripMenuItem, Me.データToolStripMenuItem, Me.設定ToolStripMenuItem, Me.ツールToolStripMenuItem, Me.データToolStripMenuItem1, Me.ToolStripSeparator69, Me.ヘルプToolStripMenuItem})
        Me.TSB左下写真.ForeColor = System.Drawing.Color.Black
        Me.TSB左下写真.Image = My.Resources.Resources._2012メインアイコン中
        Me.TSB左下写真.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB左下写真.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB左下写真.Name = "TSB左下写真"
        Me.TSB左下写真.Size = New System.Drawing.Size(100, 36)
        Me.TSB左下写真.Text = "　メニュー"
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(105, 6)
        '
        'ファイルToolStripMenuItem
        '
        Me.ファイルToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.工事写真エクスプローラのデータの仕組みToolStripMenuItem})
        Me.ファイルToolStripMenuItem.Name = "ファイルToolStripMenuItem"
        Me.ファイルToolStripMenuItem.Size = New System.Drawing.Size(108, 22)
        Me.ファイルToolStripMenuItem.Text = "ファイル"
        '
        '工事写真エクスプローラのデータの仕組みToolStripMenuItem
        '
        Me.工事写真エクスプローラのデータの仕組みToolStripMenuItem.Image = My.Resources.Resources._2011_Help
        Me.工事写真エクスプローラのデータの仕組みToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.工事写真エクスプローラのデータの仕組みToolStripMenuItem.Name = "工事写真エクスプローラのデータの仕組みToolStripMenuItem"
        Me.工事写真エクスプローラのデータの仕組みToolStripMenuItem.Size = New System.Drawing.Size(363, 22)
        Me.工事写真エクスプローラのデータの仕組みToolStripMenuItem.Text = "工事写真エクスプローラのデータの仕組み（ファイル・フォルダ）"
    End Sub

End Class
