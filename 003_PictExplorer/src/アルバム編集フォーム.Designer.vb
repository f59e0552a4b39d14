<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class アルバム編集フォーム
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(アルバム編集フォーム))
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.ラベル位置 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Pn3 = New System.Windows.Forms.Panel()
        Me.プログレスくん = New System.Windows.Forms.ProgressBar()
        Me.LV1 = New System.Windows.Forms.ListView()
        Me.CMs1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.写真帳を開くToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.印刷ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.文章にフォルダ名を表示するToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ウインドウズのエクスプローラで開くToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IL16 = New System.Windows.Forms.ImageList(Me.components)
        Me.PB = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripDropDownButton2 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.写真帳の書式レイアウトToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.選択中のフォルダToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.全てのフォルダToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.選択中のフォルダをデータ化ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.全てのフォルダをデータ化ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.エクセルファイルで保存新方式ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.選択中のフォルダを印刷ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.選択中のフォルダをデータ化ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.全てのフォルダをデータ化ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.電子納品改ざん防止機能ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripDropDownButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.Panel2.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pn3.SuspendLayout()
        Me.CMs1.SuspendLayout()
        CType(Me.PB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "382.gif")
        Me.ImageList1.Images.SetKeyName(1, "483.gif")
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.SplitContainer1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 64)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(860, 536)
        Me.Panel2.TabIndex = 3
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.SystemColors.Control
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.Color.Black
        Me.SplitContainer1.Panel1.Controls.Add(Me.ラベル位置)
        Me.SplitContainer1.Panel1.Controls.Add(Me.PictureBox1)
        Me.SplitContainer1.Panel1.Padding = New System.Windows.Forms.Padding(10)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Pn3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel1)
        Me.SplitContainer1.Panel2.Margin = New System.Windows.Forms.Padding(20)
        Me.SplitContainer1.Size = New System.Drawing.Size(860, 536)
        Me.SplitContainer1.SplitterDistance = 171
        Me.SplitContainer1.SplitterWidth = 1
        Me.SplitContainer1.TabIndex = 3
        '
        'ラベル位置
        '
        Me.ラベル位置.BackColor = System.Drawing.Color.White
        Me.ラベル位置.Location = New System.Drawing.Point(13, 108)
        Me.ラベル位置.Name = "ラベル位置"
        Me.ラベル位置.Size = New System.Drawing.Size(87, 426)
        Me.ラベル位置.TabIndex = 116
        Me.ラベル位置.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(10, 10)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(151, 516)
        Me.PictureBox1.TabIndex = 115
        Me.PictureBox1.TabStop = False
        '
        'Pn3
        '
        Me.Pn3.BackColor = System.Drawing.Color.Black
        Me.Pn3.Controls.Add(Me.プログレスくん)
        Me.Pn3.Controls.Add(Me.LV1)
        Me.Pn3.Controls.Add(Me.PB)
        Me.Pn3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pn3.Location = New System.Drawing.Point(0, 0)
        Me.Pn3.Name = "Pn3"
        Me.Pn3.Size = New System.Drawing.Size(509, 536)
        Me.Pn3.TabIndex = 5
        '
        'プログレスくん
        '
        Me.プログレスくん.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.プログレスくん.Location = New System.Drawing.Point(0, 517)
        Me.プログレスくん.Name = "プログレスくん"
        Me.プログレスくん.Size = New System.Drawing.Size(509, 19)
        Me.プログレスくん.TabIndex = 4
        '
        'LV1
        '
        Me.LV1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LV1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LV1.ContextMenuStrip = Me.CMs1
        Me.LV1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LV1.HideSelection = False
        Me.LV1.Location = New System.Drawing.Point(48, 36)
        Me.LV1.Name = "LV1"
        Me.LV1.ShowItemToolTips = True
        Me.LV1.Size = New System.Drawing.Size(338, 503)
        Me.LV1.SmallImageList = Me.IL16
        Me.LV1.TabIndex = 3
        Me.LV1.UseCompatibleStateImageBehavior = False
        Me.LV1.View = System.Windows.Forms.View.SmallIcon
        '
        'CMs1
        '
        Me.CMs1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.写真帳を開くToolStripMenuItem, Me.ToolStripSeparator3, Me.印刷ToolStripMenuItem, Me.文章にフォルダ名を表示するToolStripMenuItem, Me.ToolStripSeparator2, Me.ToolStripMenuItem7, Me.ウインドウズのエクスプローラで開くToolStripMenuItem})
        Me.CMs1.Name = "CMs1"
        Me.CMs1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.CMs1.Size = New System.Drawing.Size(246, 206)
        '
        '写真帳を開くToolStripMenuItem
        '
        Me.写真帳を開くToolStripMenuItem.Image = My.Resources.Resources.写真帳_３左
        Me.写真帳を開くToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.写真帳を開くToolStripMenuItem.Name = "写真帳を開くToolStripMenuItem"
        Me.写真帳を開くToolStripMenuItem.Size = New System.Drawing.Size(245, 38)
        Me.写真帳を開くToolStripMenuItem.Text = "写真帳を開く"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(242, 6)
        '
        '印刷ToolStripMenuItem
        '
        Me.印刷ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem8, Me.ToolStripMenuItem9, Me.ToolStripMenuItem12})
        Me.印刷ToolStripMenuItem.Image = My.Resources.Resources._055
        Me.印刷ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.印刷ToolStripMenuItem.Name = "印刷ToolStripMenuItem"
        Me.印刷ToolStripMenuItem.Size = New System.Drawing.Size(245, 38)
        Me.印刷ToolStripMenuItem.Text = "印刷・データ保存"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Image = My.Resources.Resources._055
        Me.ToolStripMenuItem8.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(353, 38)
        Me.ToolStripMenuItem8.Text = "選択中のフォルダを印刷"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Image = My.Resources.Resources._102
        Me.ToolStripMenuItem9.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(353, 38)
        Me.ToolStripMenuItem9.Text = "選択中のフォルダをホームページ形式で保存　（推奨）"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Image = My.Resources.Resources._548
        Me.ToolStripMenuItem12.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(353, 38)
        Me.ToolStripMenuItem12.Text = "選択中のフォルダをPDFファイルで保存　(テスト中)"
        '
        '文章にフォルダ名を表示するToolStripMenuItem
        '
        Me.文章にフォルダ名を表示するToolStripMenuItem.Image = My.Resources.Resources._661
        Me.文章にフォルダ名を表示するToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.文章にフォルダ名を表示するToolStripMenuItem.Name = "文章にフォルダ名を表示するToolStripMenuItem"
        Me.文章にフォルダ名を表示するToolStripMenuItem.Size = New System.Drawing.Size(245, 38)
        Me.文章にフォルダ名を表示するToolStripMenuItem.Text = "文字欄にフォルダ名を表示する"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(242, 6)
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Image = My.Resources.Resources._649
        Me.ToolStripMenuItem7.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(245, 38)
        Me.ToolStripMenuItem7.Text = "親フォルダをやめる"
        '
        'ウインドウズのエクスプローラで開くToolStripMenuItem
        '
        Me.ウインドウズのエクスプローラで開くToolStripMenuItem.Image = My.Resources.Resources.openHS
        Me.ウインドウズのエクスプローラで開くToolStripMenuItem.Name = "ウインドウズのエクスプローラで開くToolStripMenuItem"
        Me.ウインドウズのエクスプローラで開くToolStripMenuItem.Size = New System.Drawing.Size(245, 38)
        Me.ウインドウズのエクスプローラで開くToolStripMenuItem.Text = "ウインドウズのエクスプローラで開く"
        '
        'IL16
        '
        Me.IL16.ImageStream = CType(resources.GetObject("IL16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.IL16.TransparentColor = System.Drawing.Color.Transparent
        Me.IL16.Images.SetKeyName(0, "573.gif")
        '
        'PB
        '
        Me.PB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB.Image = CType(resources.GetObject("PB.Image"), System.Drawing.Image)
        Me.PB.Location = New System.Drawing.Point(0, 0)
        Me.PB.Name = "PB"
        Me.PB.Size = New System.Drawing.Size(509, 536)
        Me.PB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PB.TabIndex = 0
        Me.PB.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.Button7)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(509, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(179, 536)
        Me.Panel1.TabIndex = 4
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Button1.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1.Location = New System.Drawing.Point(20, 92)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(147, 52)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "写真枚数_表示"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button7.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Button7.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button7.Location = New System.Drawing.Point(20, 20)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(147, 52)
        Me.Button7.TabIndex = 5
        Me.Button7.Text = "情報を表示"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Button2.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button2.Location = New System.Drawing.Point(20, 475)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(147, 49)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "閉じる"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'ToolStrip2
        '
        Me.ToolStrip2.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip2.Size = New System.Drawing.Size(860, 25)
        Me.ToolStrip2.TabIndex = 7
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ToolStripLabel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ToolStripLabel1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel1.ForeColor = System.Drawing.Color.White
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(519, 22)
        Me.ToolStripLabel1.Text = "◆できること◆複数のフォルダを印刷、データ保存できます。表紙や目次を書き出せます。"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripDropDownButton2, Me.ToolStripDropDownButton1, Me.ToolStripDropDownButton3, Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripButton4})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 25)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(860, 39)
        Me.ToolStrip1.TabIndex = 6
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripDropDownButton2
        '
        Me.ToolStripDropDownButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.ToolStripSeparator5, Me.写真帳の書式レイアウトToolStripMenuItem})
        Me.ToolStripDropDownButton2.Image = My.Resources.Resources._055
        Me.ToolStripDropDownButton2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripDropDownButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton2.Name = "ToolStripDropDownButton2"
        Me.ToolStripDropDownButton2.Size = New System.Drawing.Size(100, 36)
        Me.ToolStripDropDownButton2.Text = "一括印刷"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Image = My.Resources.Resources._595
        Me.ToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(238, 38)
        Me.ToolStripMenuItem1.Text = "選択中のフォルダを印刷"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Image = My.Resources.Resources._596
        Me.ToolStripMenuItem2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(238, 38)
        Me.ToolStripMenuItem2.Text = "全てのフォルダを印刷"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(235, 6)
        '
        '写真帳の書式レイアウトToolStripMenuItem
        '
        Me.写真帳の書式レイアウトToolStripMenuItem.Image = My.Resources.Resources._2012レイアウト自作中
        Me.写真帳の書式レイアウトToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.写真帳の書式レイアウトToolStripMenuItem.Name = "写真帳の書式レイアウトToolStripMenuItem"
        Me.写真帳の書式レイアウトToolStripMenuItem.Size = New System.Drawing.Size(238, 38)
        Me.写真帳の書式レイアウトToolStripMenuItem.Text = "写真帳のページレイアウト・書式"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem4, Me.ToolStripMenuItem3, Me.ToolStripSeparator1, Me.エクセルファイルで保存新方式ToolStripMenuItem, Me.選択中のフォルダを印刷ToolStripMenuItem, Me.ToolStripSeparator4, Me.電子納品改ざん防止機能ToolStripMenuItem})
        Me.ToolStripDropDownButton1.Image = My.Resources.Resources._170
        Me.ToolStripDropDownButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(190, 36)
        Me.ToolStripDropDownButton1.Text = "一括データ保存(電子納品）"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.選択中のフォルダToolStripMenuItem, Me.全てのフォルダToolStripMenuItem})
        Me.ToolStripMenuItem4.Image = My.Resources.Resources._102
        Me.ToolStripMenuItem4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(328, 38)
        Me.ToolStripMenuItem4.Text = "ホームページ形式で保存　（推奨）"
        '
        '選択中のフォルダToolStripMenuItem
        '
        Me.選択中のフォルダToolStripMenuItem.Image = My.Resources.Resources._595
        Me.選択中のフォルダToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.選択中のフォルダToolStripMenuItem.Name = "選択中のフォルダToolStripMenuItem"
        Me.選択中のフォルダToolStripMenuItem.Size = New System.Drawing.Size(218, 38)
        Me.選択中のフォルダToolStripMenuItem.Text = "選択中のフォルダをデータ化"
        '
        '全てのフォルダToolStripMenuItem
        '
        Me.全てのフォルダToolStripMenuItem.Image = My.Resources.Resources._596
        Me.全てのフォルダToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.全てのフォルダToolStripMenuItem.Name = "全てのフォルダToolStripMenuItem"
        Me.全てのフォルダToolStripMenuItem.Size = New System.Drawing.Size(218, 38)
        Me.全てのフォルダToolStripMenuItem.Text = "全てのフォルダをデータ化"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.選択中のフォルダをデータ化ToolStripMenuItem, Me.全てのフォルダをデータ化ToolStripMenuItem})
        Me.ToolStripMenuItem3.Image = My.Resources.Resources._548
        Me.ToolStripMenuItem3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(328, 38)
        Me.ToolStripMenuItem3.Text = "PDFファイルで保存"
        '
        '選択中のフォルダをデータ化ToolStripMenuItem
        '
        Me.選択中のフォルダをデータ化ToolStripMenuItem.Image = My.Resources.Resources._595
        Me.選択中のフォルダをデータ化ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.選択中のフォルダをデータ化ToolStripMenuItem.Name = "選択中のフォルダをデータ化ToolStripMenuItem"
        Me.選択中のフォルダをデータ化ToolStripMenuItem.Size = New System.Drawing.Size(218, 38)
        Me.選択中のフォルダをデータ化ToolStripMenuItem.Text = "選択中のフォルダをデータ化"
        '
        '全てのフォルダをデータ化ToolStripMenuItem
        '
        Me.全てのフォルダをデータ化ToolStripMenuItem.Image = My.Resources.Resources._596
        Me.全てのフォルダをデータ化ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.全てのフォルダをデータ化ToolStripMenuItem.Name = "全てのフォルダをデータ化ToolStripMenuItem"
        Me.全てのフォルダをデータ化ToolStripMenuItem.Size = New System.Drawing.Size(218, 38)
        Me.全てのフォルダをデータ化ToolStripMenuItem.Text = "全てのフォルダをデータ化"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(325, 6)
        '
        'エクセルファイルで保存新方式ToolStripMenuItem
        '
        Me.エクセルファイルで保存新方式ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem10, Me.ToolStripMenuItem11})
        Me.エクセルファイルで保存新方式ToolStripMenuItem.Image = My.Resources.Resources._2011新エクセル保存
        Me.エクセルファイルで保存新方式ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.エクセルファイルで保存新方式ToolStripMenuItem.Name = "エクセルファイルで保存新方式ToolStripMenuItem"
        Me.エクセルファイルで保存新方式ToolStripMenuItem.Size = New System.Drawing.Size(328, 38)
        Me.エクセルファイルで保存新方式ToolStripMenuItem.Text = "エクセルファイルで保存（新方式・テスト中）"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Image = My.Resources.Resources._595
        Me.ToolStripMenuItem10.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(218, 38)
        Me.ToolStripMenuItem10.Text = "選択中のフォルダをデータ化"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Image = My.Resources.Resources._596
        Me.ToolStripMenuItem11.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(218, 38)
        Me.ToolStripMenuItem11.Text = "全てのフォルダをデータ化"
        '
        '選択中のフォルダを印刷ToolStripMenuItem
        '
        Me.選択中のフォルダを印刷ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.選択中のフォルダをデータ化ToolStripMenuItem1, Me.全てのフォルダをデータ化ToolStripMenuItem1})
        Me.選択中のフォルダを印刷ToolStripMenuItem.Image = My.Resources.Resources._165
        Me.選択中のフォルダを印刷ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.選択中のフォルダを印刷ToolStripMenuItem.Name = "選択中のフォルダを印刷ToolStripMenuItem"
        Me.選択中のフォルダを印刷ToolStripMenuItem.Size = New System.Drawing.Size(328, 38)
        Me.選択中のフォルダを印刷ToolStripMenuItem.Text = "エクセルファイルで保存　(従来方式)（非推奨）"
        '
        '選択中のフォルダをデータ化ToolStripMenuItem1
        '
        Me.選択中のフォルダをデータ化ToolStripMenuItem1.Image = My.Resources.Resources._595
        Me.選択中のフォルダをデータ化ToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.選択中のフォルダをデータ化ToolStripMenuItem1.Name = "選択中のフォルダをデータ化ToolStripMenuItem1"
        Me.選択中のフォルダをデータ化ToolStripMenuItem1.Size = New System.Drawing.Size(218, 38)
        Me.選択中のフォルダをデータ化ToolStripMenuItem1.Text = "選択中のフォルダをデータ化"
        '
        '全てのフォルダをデータ化ToolStripMenuItem1
        '
        Me.全てのフォルダをデータ化ToolStripMenuItem1.Image = My.Resources.Resources._596
        Me.全てのフォルダをデータ化ToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.全てのフォルダをデータ化ToolStripMenuItem1.Name = "全てのフォルダをデータ化ToolStripMenuItem1"
        Me.全てのフォルダをデータ化ToolStripMenuItem1.Size = New System.Drawing.Size(218, 38)
        Me.全てのフォルダをデータ化ToolStripMenuItem1.Text = "全てのフォルダをデータ化"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(325, 6)
        '
        '電子納品改ざん防止機能ToolStripMenuItem
        '
        Me.電子納品改ざん防止機能ToolStripMenuItem.Image = My.Resources.Resources._2012悪魔
        Me.電子納品改ざん防止機能ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.電子納品改ざん防止機能ToolStripMenuItem.Name = "電子納品改ざん防止機能ToolStripMenuItem"
        Me.電子納品改ざん防止機能ToolStripMenuItem.Size = New System.Drawing.Size(328, 38)
        Me.電子納品改ざん防止機能ToolStripMenuItem.Text = "電子納品の改ざん防止機能"
        '
        'ToolStripDropDownButton3
        '
        Me.ToolStripDropDownButton3.Image = My.Resources.Resources._083
        Me.ToolStripDropDownButton3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripDropDownButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton3.Name = "ToolStripDropDownButton3"
        Me.ToolStripDropDownButton3.Size = New System.Drawing.Size(127, 36)
        Me.ToolStripDropDownButton3.Text = "表紙（工事概要）"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton1.Image = My.Resources.Resources.Help
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(99, 36)
        Me.ToolStripButton1.Text = "何ができるの？"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = My.Resources.Resources._152
        Me.ToolStripButton2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(118, 36)
        Me.ToolStripButton2.Text = "目次の書き出し"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(184, 22)
        Me.ToolStripMenuItem5.Text = "選択中のフォルダを印刷"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(184, 22)
        Me.ToolStripMenuItem6.Text = "全てのフォルダを印刷"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.Image = My.Resources.Resources._635
        Me.ToolStripButton4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(128, 36)
        Me.ToolStripButton4.Text = "写真帳の並べ替え"
        '
        'アルバム編集フォーム
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(860, 600)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.ToolStrip2)
        Me.MinimumSize = New System.Drawing.Size(600, 600)
        Me.Name = "アルバム編集フォーム"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "アルバム出力フォーム"
        Me.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pn3.ResumeLayout(False)
        Me.CMs1.ResumeLayout(False)
        CType(Me.PB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ラベル位置 As System.Windows.Forms.Label
    Friend WithEvents LV1 As System.Windows.Forms.ListView
    Friend WithEvents PB As System.Windows.Forms.PictureBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Pn3 As System.Windows.Forms.Panel
    Friend WithEvents CMs1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents プログレスくん As System.Windows.Forms.ProgressBar
    Friend WithEvents 写真帳を開くToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripDropDownButton2 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 選択中のフォルダを印刷ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 選択中のフォルダToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 全てのフォルダToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 選択中のフォルダをデータ化ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 全てのフォルダをデータ化ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 選択中のフォルダをデータ化ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 全てのフォルダをデータ化ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripDropDownButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents IL16 As System.Windows.Forms.ImageList
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ウインドウズのエクスプローラで開くToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents 印刷ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 文章にフォルダ名を表示するToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents エクセルファイルで保存新方式ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 電子納品改ざん防止機能ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 写真帳の書式レイアウトToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
End Class
