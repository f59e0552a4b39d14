<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AForm
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AForm))
        Me.TB1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.表示形式ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.枚表示コメント左側ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.枚表示内側ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.枚表示外側ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton10 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.このページを印刷ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.全ページ印刷ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ページ指定印刷ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.印刷プレビューToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ホームページ形式に出力ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PDF形式に保存テスト版ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.エクセルファイルに保存新方式ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.エクセル形式に出力ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.電子納品改ざん防止機能ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.TC1 = New System.Windows.Forms.TabControl()
        Me.PN1 = New System.Windows.Forms.Panel()
        Me.マイCMS = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.右回転ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.左回転ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.度回転ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.写真を削除ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.余白挿入ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox()
        Me.枚挿入ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.枚挿入ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.枚挿入ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.枚挿入ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.枚挿入ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.オリジナル余白写真の登録ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.豆図登録ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LV1 = New System.Windows.Forms.ListView()
        Me.Pn2 = New System.Windows.Forms.Panel()
        Me.Pn保存オン = New System.Windows.Forms.Panel()
        Me.PB保存オンボタン = New System.Windows.Forms.PictureBox()
        Me.Ch1 = New System.Windows.Forms.CheckBox()
        Me.プログレスバー = New System.Windows.Forms.ProgressBar()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton13 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton11 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton12 = New System.Windows.Forms.ToolStripButton()
        Me.TB1.SuspendLayout()
        Me.マイCMS.SuspendLayout()
        Me.Pn2.SuspendLayout()
        Me.Pn保存オン.SuspendLayout()
        CType(Me.PB保存オンボタン, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TB1
        '
        Me.TB1.BackColor = System.Drawing.Color.Azure
        Me.TB1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.TB1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripDropDownButton1, Me.ToolStripButton2, Me.ToolStripSeparator2, Me.ToolStripButton10, Me.ToolStripButton9, Me.ToolStripSeparator13, Me.ToolStripButton1, Me.ToolStripButton4, Me.ToolStripSeparator6, Me.ToolStripButton7, Me.ToolStripSeparator12})
        Me.TB1.Location = New System.Drawing.Point(0, 0)
        Me.TB1.Name = "TB1"
        Me.TB1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TB1.Size = New System.Drawing.Size(590, 55)
        Me.TB1.TabIndex = 0
        Me.TB1.Text = "ToolStrip1"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.表示形式ToolStripMenuItem, Me.枚表示コメント左側ToolStripMenuItem, Me.枚表示内側ToolStripMenuItem, Me.枚表示外側ToolStripMenuItem, Me.ToolStripMenuItem1})
        Me.ToolStripDropDownButton1.Image = My.Resources.Resources.写真帳_６外
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(68, 52)
        Me.ToolStripDropDownButton1.Text = "表示形式"
        Me.ToolStripDropDownButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '表示形式ToolStripMenuItem
        '
        Me.表示形式ToolStripMenuItem.Image = My.Resources.Resources.写真帳_３右
        Me.表示形式ToolStripMenuItem.Name = "表示形式ToolStripMenuItem"
        Me.表示形式ToolStripMenuItem.Size = New System.Drawing.Size(205, 38)
        Me.表示形式ToolStripMenuItem.Tag = "1"
        Me.表示形式ToolStripMenuItem.Text = "3枚表示(コメント右側)"
        '
        '枚表示コメント左側ToolStripMenuItem
        '
        Me.枚表示コメント左側ToolStripMenuItem.Image = My.Resources.Resources.写真帳_３左
        Me.枚表示コメント左側ToolStripMenuItem.Name = "枚表示コメント左側ToolStripMenuItem"
        Me.枚表示コメント左側ToolStripMenuItem.Size = New System.Drawing.Size(205, 38)
        Me.枚表示コメント左側ToolStripMenuItem.Tag = "2"
        Me.枚表示コメント左側ToolStripMenuItem.Text = "3枚表示(コメント左側)"
        '
        '枚表示内側ToolStripMenuItem
        '
        Me.枚表示内側ToolStripMenuItem.Image = My.Resources.Resources.写真帳_６内
        Me.枚表示内側ToolStripMenuItem.Name = "枚表示内側ToolStripMenuItem"
        Me.枚表示内側ToolStripMenuItem.Size = New System.Drawing.Size(205, 38)
        Me.枚表示内側ToolStripMenuItem.Tag = "3"
        Me.枚表示内側ToolStripMenuItem.Text = "6枚表示（コメント内側）"
        '
        '枚表示外側ToolStripMenuItem
        '
        Me.枚表示外側ToolStripMenuItem.Image = My.Resources.Resources.写真帳_６外
        Me.枚表示外側ToolStripMenuItem.Name = "枚表示外側ToolStripMenuItem"
        Me.枚表示外側ToolStripMenuItem.Size = New System.Drawing.Size(205, 38)
        Me.枚表示外側ToolStripMenuItem.Tag = "4"
        Me.枚表示外側ToolStripMenuItem.Text = "6枚表示(コメント外側)"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Image = My.Resources.Resources._590
        Me.ToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(205, 38)
        Me.ToolStripMenuItem1.Tag = "9"
        Me.ToolStripMenuItem1.Text = "2枚表示(コメント右側)"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = My.Resources.Resources._083
        Me.ToolStripButton2.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolStripButton2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(35, 52)
        Me.ToolStripButton2.Text = "表紙"
        Me.ToolStripButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 55)
        '
        'ToolStripButton10
        '
        Me.ToolStripButton10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton10.Image = My.Resources.Resources._2101安藤戻る
        Me.ToolStripButton10.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton10.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton10.Name = "ToolStripButton10"
        Me.ToolStripButton10.Size = New System.Drawing.Size(23, 52)
        Me.ToolStripButton10.Text = "ToolStripButton9"
        '
        'ToolStripButton9
        '
        Me.ToolStripButton9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton9.Enabled = False
        Me.ToolStripButton9.Image = My.Resources.Resources._2101安藤進む
        Me.ToolStripButton9.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.Size = New System.Drawing.Size(23, 52)
        Me.ToolStripButton9.Text = "ToolStripButton9"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 55)
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.このページを印刷ToolStripMenuItem, Me.全ページ印刷ToolStripMenuItem, Me.ページ指定印刷ToolStripMenuItem, Me.ToolStripSeparator5, Me.印刷プレビューToolStripMenuItem, Me.ToolStripSeparator1})
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Margin = New System.Windows.Forms.Padding(2)
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(45, 51)
        Me.ToolStripButton1.Text = "印刷"
        Me.ToolStripButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'このページを印刷ToolStripMenuItem
        '
        Me.このページを印刷ToolStripMenuItem.Image = My.Resources.Resources._593
        Me.このページを印刷ToolStripMenuItem.Name = "このページを印刷ToolStripMenuItem"
        Me.このページを印刷ToolStripMenuItem.ShowShortcutKeys = False
        Me.このページを印刷ToolStripMenuItem.Size = New System.Drawing.Size(203, 22)
        Me.このページを印刷ToolStripMenuItem.Text = "このページを印刷"
        '
        '全ページ印刷ToolStripMenuItem
        '
        Me.全ページ印刷ToolStripMenuItem.Image = My.Resources.Resources._594
        Me.全ページ印刷ToolStripMenuItem.Name = "全ページ印刷ToolStripMenuItem"
        Me.全ページ印刷ToolStripMenuItem.ShowShortcutKeys = False
        Me.全ページ印刷ToolStripMenuItem.Size = New System.Drawing.Size(203, 22)
        Me.全ページ印刷ToolStripMenuItem.Text = "全てのページを印刷"
        '
        'ページ指定印刷ToolStripMenuItem
        '
        Me.ページ指定印刷ToolStripMenuItem.Image = My.Resources.Resources._594
        Me.ページ指定印刷ToolStripMenuItem.Name = "ページ指定印刷ToolStripMenuItem"
        Me.ページ指定印刷ToolStripMenuItem.Size = New System.Drawing.Size(203, 22)
        Me.ページ指定印刷ToolStripMenuItem.Text = "ページ指定印刷（00-00）"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(200, 6)
        '
        '印刷プレビューToolStripMenuItem
        '
        Me.印刷プレビューToolStripMenuItem.Image = My.Resources.Resources.PrintPreviewHS
        Me.印刷プレビューToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.印刷プレビューToolStripMenuItem.Name = "印刷プレビューToolStripMenuItem"
        Me.印刷プレビューToolStripMenuItem.Size = New System.Drawing.Size(203, 22)
        Me.印刷プレビューToolStripMenuItem.Text = "印刷プレビュー"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(200, 6)
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator4, Me.ホームページ形式に出力ToolStripMenuItem, Me.PDF形式に保存テスト版ToolStripMenuItem, Me.ToolStripSeparator9, Me.エクセルファイルに保存新方式ToolStripMenuItem, Me.エクセル形式に出力ToolStripMenuItem, Me.ToolStripSeparator10, Me.電子納品改ざん防止機能ToolStripMenuItem})
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(94, 52)
        Me.ToolStripButton4.Text = "提出用データ化"
        Me.ToolStripButton4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(328, 6)
        '
        'ホームページ形式に出力ToolStripMenuItem
        '
        Me.ホームページ形式に出力ToolStripMenuItem.Image = CType(resources.GetObject("ホームページ形式に出力ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ホームページ形式に出力ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ホームページ形式に出力ToolStripMenuItem.Name = "ホームページ形式に出力ToolStripMenuItem"
        Me.ホームページ形式に出力ToolStripMenuItem.Size = New System.Drawing.Size(331, 38)
        Me.ホームページ形式に出力ToolStripMenuItem.Text = "ホームページ形式に保存（推奨）"
        '
        'PDF形式に保存テスト版ToolStripMenuItem
        '
        Me.PDF形式に保存テスト版ToolStripMenuItem.Image = My.Resources.Resources._548
        Me.PDF形式に保存テスト版ToolStripMenuItem.Name = "PDF形式に保存テスト版ToolStripMenuItem"
        Me.PDF形式に保存テスト版ToolStripMenuItem.Size = New System.Drawing.Size(331, 38)
        Me.PDF形式に保存テスト版ToolStripMenuItem.Text = "PDFファイルに保存"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(328, 6)
        '
        'エクセルファイルに保存新方式ToolStripMenuItem
        '
        Me.エクセルファイルに保存新方式ToolStripMenuItem.Image = My.Resources.Resources._2011新エクセル保存
        Me.エクセルファイルに保存新方式ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.エクセルファイルに保存新方式ToolStripMenuItem.Name = "エクセルファイルに保存新方式ToolStripMenuItem"
        Me.エクセルファイルに保存新方式ToolStripMenuItem.Size = New System.Drawing.Size(331, 38)
        Me.エクセルファイルに保存新方式ToolStripMenuItem.Text = "エクセルファイルに保存（新方式・テスト中）"
        '
        'エクセル形式に出力ToolStripMenuItem
        '
        Me.エクセル形式に出力ToolStripMenuItem.Image = CType(resources.GetObject("エクセル形式に出力ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.エクセル形式に出力ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.エクセル形式に出力ToolStripMenuItem.Name = "エクセル形式に出力ToolStripMenuItem"
        Me.エクセル形式に出力ToolStripMenuItem.Size = New System.Drawing.Size(331, 38)
        Me.エクセル形式に出力ToolStripMenuItem.Text = "エクセルファイルに保存（従来方式）（非推奨）"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(328, 6)
        '
        '電子納品改ざん防止機能ToolStripMenuItem
        '
        Me.電子納品改ざん防止機能ToolStripMenuItem.Image = My.Resources.Resources._2012悪魔
        Me.電子納品改ざん防止機能ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.電子納品改ざん防止機能ToolStripMenuItem.Name = "電子納品改ざん防止機能ToolStripMenuItem"
        Me.電子納品改ざん防止機能ToolStripMenuItem.Size = New System.Drawing.Size(331, 38)
        Me.電子納品改ざん防止機能ToolStripMenuItem.Text = "電子納品の改ざん防止機能"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 55)
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.Image = My.Resources.Resources._669
        Me.ToolStripButton7.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(59, 52)
        Me.ToolStripButton7.Text = "写真追加"
        Me.ToolStripButton7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 55)
        '
        'TC1
        '
        Me.TC1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TC1.Location = New System.Drawing.Point(78, 55)
        Me.TC1.Name = "TC1"
        Me.TC1.SelectedIndex = 0
        Me.TC1.Size = New System.Drawing.Size(512, 27)
        Me.TC1.TabIndex = 1
        '
        'PN1
        '
        Me.PN1.AllowDrop = True
        Me.PN1.AutoSize = True
        Me.PN1.BackColor = System.Drawing.Color.White
        Me.PN1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PN1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PN1.Location = New System.Drawing.Point(78, 82)
        Me.PN1.Name = "PN1"
        Me.PN1.Size = New System.Drawing.Size(212, 399)
        Me.PN1.TabIndex = 2
        '
        'マイCMS
        '
        Me.マイCMS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.右回転ToolStripMenuItem, Me.左回転ToolStripMenuItem, Me.度回転ToolStripMenuItem, Me.ToolStripSeparator3, Me.写真を削除ToolStripMenuItem, Me.ToolStripSeparator7, Me.余白挿入ToolStripMenuItem, Me.ToolStripSeparator8, Me.豆図登録ToolStripMenuItem})
        Me.マイCMS.Name = "マイCMS"
        Me.マイCMS.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.マイCMS.Size = New System.Drawing.Size(148, 250)
        '
        '右回転ToolStripMenuItem
        '
        Me.右回転ToolStripMenuItem.Image = My.Resources.Resources.回転_右
        Me.右回転ToolStripMenuItem.Name = "右回転ToolStripMenuItem"
        Me.右回転ToolStripMenuItem.Size = New System.Drawing.Size(147, 38)
        Me.右回転ToolStripMenuItem.Text = "右回転"
        '
        '左回転ToolStripMenuItem
        '
        Me.左回転ToolStripMenuItem.Image = My.Resources.Resources.回転_左
        Me.左回転ToolStripMenuItem.Name = "左回転ToolStripMenuItem"
        Me.左回転ToolStripMenuItem.Size = New System.Drawing.Size(147, 38)
        Me.左回転ToolStripMenuItem.Text = "左回転"
        '
        '度回転ToolStripMenuItem
        '
        Me.度回転ToolStripMenuItem.Image = My.Resources.Resources.回転_１８０
        Me.度回転ToolStripMenuItem.Name = "度回転ToolStripMenuItem"
        Me.度回転ToolStripMenuItem.Size = New System.Drawing.Size(147, 38)
        Me.度回転ToolStripMenuItem.Text = "180度回転"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(144, 6)
        '
        '写真を削除ToolStripMenuItem
        '
        Me.写真を削除ToolStripMenuItem.Image = My.Resources.Resources._010
        Me.写真を削除ToolStripMenuItem.Name = "写真を削除ToolStripMenuItem"
        Me.写真を削除ToolStripMenuItem.Size = New System.Drawing.Size(147, 38)
        Me.写真を削除ToolStripMenuItem.Text = "写真を削除"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(144, 6)
        '
        '余白挿入ToolStripMenuItem
        '
        Me.余白挿入ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripTextBox1, Me.枚挿入ToolStripMenuItem, Me.枚挿入ToolStripMenuItem1, Me.枚挿入ToolStripMenuItem2, Me.枚挿入ToolStripMenuItem3, Me.枚挿入ToolStripMenuItem4, Me.ToolStripSeparator11, Me.オリジナル余白写真の登録ToolStripMenuItem})
        Me.余白挿入ToolStripMenuItem.Image = My.Resources.Resources._054
        Me.余白挿入ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.余白挿入ToolStripMenuItem.Name = "余白挿入ToolStripMenuItem"
        Me.余白挿入ToolStripMenuItem.Size = New System.Drawing.Size(147, 38)
        Me.余白挿入ToolStripMenuItem.Text = "余白挿入"
        '
        'ToolStripTextBox1
        '
        Me.ToolStripTextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ToolStripTextBox1.ForeColor = System.Drawing.Color.White
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        Me.ToolStripTextBox1.Size = New System.Drawing.Size(280, 23)
        Me.ToolStripTextBox1.Text = "クリックした写真の後ろに「余白写真」を挿入します"
        '
        '枚挿入ToolStripMenuItem
        '
        Me.枚挿入ToolStripMenuItem.Name = "枚挿入ToolStripMenuItem"
        Me.枚挿入ToolStripMenuItem.Size = New System.Drawing.Size(340, 22)
        Me.枚挿入ToolStripMenuItem.Text = "１　枚挿入"
        '
        '枚挿入ToolStripMenuItem1
        '
        Me.枚挿入ToolStripMenuItem1.Name = "枚挿入ToolStripMenuItem1"
        Me.枚挿入ToolStripMenuItem1.Size = New System.Drawing.Size(340, 22)
        Me.枚挿入ToolStripMenuItem1.Text = "２　枚挿入"
        '
        '枚挿入ToolStripMenuItem2
        '
        Me.枚挿入ToolStripMenuItem2.Name = "枚挿入ToolStripMenuItem2"
        Me.枚挿入ToolStripMenuItem2.Size = New System.Drawing.Size(340, 22)
        Me.枚挿入ToolStripMenuItem2.Text = "３　枚挿入"
        '
        '枚挿入ToolStripMenuItem3
        '
        Me.枚挿入ToolStripMenuItem3.Name = "枚挿入ToolStripMenuItem3"
        Me.枚挿入ToolStripMenuItem3.Size = New System.Drawing.Size(340, 22)
        Me.枚挿入ToolStripMenuItem3.Text = "４　枚挿入"
        '
        '枚挿入ToolStripMenuItem4
        '
        Me.枚挿入ToolStripMenuItem4.Name = "枚挿入ToolStripMenuItem4"
        Me.枚挿入ToolStripMenuItem4.Size = New System.Drawing.Size(340, 22)
        Me.枚挿入ToolStripMenuItem4.Text = "５　枚挿入"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(337, 6)
        '
        'オリジナル余白写真の登録ToolStripMenuItem
        '
        Me.オリジナル余白写真の登録ToolStripMenuItem.Image = My.Resources.Resources._2012写真アイコン
        Me.オリジナル余白写真の登録ToolStripMenuItem.Name = "オリジナル余白写真の登録ToolStripMenuItem"
        Me.オリジナル余白写真の登録ToolStripMenuItem.Size = New System.Drawing.Size(340, 22)
        Me.オリジナル余白写真の登録ToolStripMenuItem.Text = "オリジナル余白写真の登録"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(144, 6)
        '
        '豆図登録ToolStripMenuItem
        '
        Me.豆図登録ToolStripMenuItem.Name = "豆図登録ToolStripMenuItem"
        Me.豆図登録ToolStripMenuItem.Size = New System.Drawing.Size(147, 38)
        Me.豆図登録ToolStripMenuItem.Text = "豆図登録"
        '
        'LV1
        '
        Me.LV1.AllowDrop = True
        Me.LV1.BackColor = System.Drawing.Color.Azure
        Me.LV1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LV1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.LV1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LV1.HideSelection = False
        Me.LV1.Location = New System.Drawing.Point(0, 75)
        Me.LV1.Name = "LV1"
        Me.LV1.ShowItemToolTips = True
        Me.LV1.Size = New System.Drawing.Size(300, 105)
        Me.LV1.TabIndex = 0
        Me.LV1.UseCompatibleStateImageBehavior = False
        Me.LV1.View = System.Windows.Forms.View.SmallIcon
        '
        'Pn2
        '
        Me.Pn2.Controls.Add(Me.LV1)
        Me.Pn2.Controls.Add(Me.Pn保存オン)
        Me.Pn2.Controls.Add(Me.Ch1)
        Me.Pn2.Controls.Add(Me.プログレスバー)
        Me.Pn2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Pn2.Location = New System.Drawing.Point(290, 82)
        Me.Pn2.Name = "Pn2"
        Me.Pn2.Size = New System.Drawing.Size(300, 399)
        Me.Pn2.TabIndex = 0
        '
        'Pn保存オン
        '
        Me.Pn保存オン.Controls.Add(Me.PB保存オンボタン)
        Me.Pn保存オン.Dock = System.Windows.Forms.DockStyle.Top
        Me.Pn保存オン.Location = New System.Drawing.Point(0, 0)
        Me.Pn保存オン.Name = "Pn保存オン"
        Me.Pn保存オン.Size = New System.Drawing.Size(300, 75)
        Me.Pn保存オン.TabIndex = 13
        '
        'PB保存オンボタン
        '
        Me.PB保存オンボタン.BackgroundImage = My.Resources.Resources._2101データオン中
        Me.PB保存オンボタン.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PB保存オンボタン.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB保存オンボタン.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB保存オンボタン.Location = New System.Drawing.Point(0, 0)
        Me.PB保存オンボタン.Name = "PB保存オンボタン"
        Me.PB保存オンボタン.Size = New System.Drawing.Size(300, 75)
        Me.PB保存オンボタン.TabIndex = 12
        Me.PB保存オンボタン.TabStop = False
        '
        'Ch1
        '
        Me.Ch1.AllowDrop = True
        Me.Ch1.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch1.BackColor = System.Drawing.Color.Lime
        Me.Ch1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ch1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Ch1.Font = New System.Drawing.Font("メイリオ", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch1.ForeColor = System.Drawing.Color.White
        Me.Ch1.Location = New System.Drawing.Point(0, 180)
        Me.Ch1.Name = "Ch1"
        Me.Ch1.Size = New System.Drawing.Size(300, 200)
        Me.Ch1.TabIndex = 5
        Me.Ch1.Text = "＜写真追加＞" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "写真やフォルダを" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ドラッグドロップ"
        Me.Ch1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch1.UseVisualStyleBackColor = False
        '
        'プログレスバー
        '
        Me.プログレスバー.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.プログレスバー.Location = New System.Drawing.Point(0, 380)
        Me.プログレスバー.Name = "プログレスバー"
        Me.プログレスバー.Size = New System.Drawing.Size(300, 19)
        Me.プログレスバー.TabIndex = 11
        Me.プログレスバー.Visible = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Left
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton5, Me.ToolStripButton3, Me.ToolStripButton8, Me.ToolStripSeparator14, Me.ToolStripButton6, Me.ToolStripButton13, Me.ToolStripButton11, Me.ToolStripButton12})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 55)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(78, 426)
        Me.ToolStrip1.TabIndex = 12
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(75, 51)
        Me.ToolStripButton5.Text = "写真並替"
        Me.ToolStripButton5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(75, 51)
        Me.ToolStripButton3.Text = "ﾌｫﾙﾀﾞ名表示"
        Me.ToolStripButton3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton3.ToolTipText = "【おすすめ機能！】" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "コメント欄にフォルダ名を自動表示できます" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "自由文字と併記すること" &
    "もできます"
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.Image = My.Resources.Resources._010
        Me.ToolStripButton8.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Size = New System.Drawing.Size(75, 54)
        Me.ToolStripButton8.Text = "削除"
        Me.ToolStripButton8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(75, 6)
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.Image = My.Resources.Resources._2012レイアウト自作中
        Me.ToolStripButton6.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(75, 41)
        Me.ToolStripButton6.Text = "ﾚｲｱｳﾄ・書式"
        Me.ToolStripButton6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton13
        '
        Me.ToolStripButton13.Image = My.Resources.Resources.FontDialogHS
        Me.ToolStripButton13.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton13.Name = "ToolStripButton13"
        Me.ToolStripButton13.Size = New System.Drawing.Size(75, 35)
        Me.ToolStripButton13.Text = "文字フォント"
        Me.ToolStripButton13.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton11
        '
        Me.ToolStripButton11.Image = My.Resources.Resources.FontDialogHS
        Me.ToolStripButton11.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton11.Name = "ToolStripButton11"
        Me.ToolStripButton11.Size = New System.Drawing.Size(75, 35)
        Me.ToolStripButton11.Text = "文字サイズ"
        Me.ToolStripButton11.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton12
        '
        Me.ToolStripButton12.Image = My.Resources.Resources.色_文字
        Me.ToolStripButton12.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton12.Name = "ToolStripButton12"
        Me.ToolStripButton12.Size = New System.Drawing.Size(75, 35)
        Me.ToolStripButton12.Text = "文字色"
        Me.ToolStripButton12.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'AForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(590, 481)
        Me.Controls.Add(Me.PN1)
        Me.Controls.Add(Me.Pn2)
        Me.Controls.Add(Me.TC1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.TB1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "工事写真帳"
        Me.TB1.ResumeLayout(False)
        Me.TB1.PerformLayout()
        Me.マイCMS.ResumeLayout(False)
        Me.Pn2.ResumeLayout(False)
        Me.Pn保存オン.ResumeLayout(False)
        CType(Me.PB保存オンボタン, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents TB1 As System.Windows.Forms.ToolStrip
    Public WithEvents TC1 As System.Windows.Forms.TabControl
    Public WithEvents PN1 As System.Windows.Forms.Panel
    Public WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripDropDownButton
    Public WithEvents このページを印刷ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 全ページ印刷ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripDropDownButton
    Public WithEvents ホームページ形式に出力ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents エクセル形式に出力ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents 表示形式ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 枚表示コメント左側ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 枚表示内側ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 枚表示外側ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents マイCMS As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 右回転ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 左回転ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 度回転ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 余白挿入ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 枚挿入ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 枚挿入ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 枚挿入ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 枚挿入ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 枚挿入ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 豆図登録ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PDF形式に保存テスト版ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LV1 As System.Windows.Forms.ListView
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 印刷プレビューToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ページ指定印刷ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Pn2 As System.Windows.Forms.Panel
    Friend WithEvents Ch1 As System.Windows.Forms.CheckBox
    Friend WithEvents プログレスバー As System.Windows.Forms.ProgressBar
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents 写真を削除ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents エクセルファイルに保存新方式ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 電子納品改ざん防止機能ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripTextBox1 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents オリジナル余白写真の登録ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton10 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton11 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton12 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton13 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PB保存オンボタン As System.Windows.Forms.PictureBox
    Friend WithEvents Pn保存オン As System.Windows.Forms.Panel
End Class
