Partial Class FmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TSBアル1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSBアル3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents EV1 As エクスプローラパネル
    Friend WithEvents EV2 As エクスプローラパネル
    Friend WithEvents お気に入りバー As System.Windows.Forms.ToolStrip
    Friend WithEvents CMSお気に_除外 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMSフォルダ_お気追加BTN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator42 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CMSアル_並替BTN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMSアル_写真帳左BTN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator47 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CMSフォルダ_写真帳にするボタン左 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMSフォルダ_写真帳サブ含まず As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMS右パネル_ファイル貼り付け As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsフォルダ_クイック追加BTN0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMSサム_束ねる As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMSフォルダ_アル追加BTN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMSキング As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CMSキング_アルバム画面開く As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator49 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CMSキング_新しいフォルダ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMSアル_クイック登録BTN0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMSアル_新規フォルダBTN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CMSキング_本棚から除外 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMSアル_フォルダ名変更BTN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMSアル_フォルダ削除BTN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator62 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CMSアル_プロパBTN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IL4 As System.Windows.Forms.ImageList
    Friend WithEvents IL3 As System.Windows.Forms.ImageList
    Friend WithEvents CMSサム_クイックボタン As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMSフォルダ_新規フォルダBTN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMSアル_WIN開くBTN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMSお気_WINで開く As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMS右パネル_フォルダ新規作成 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 段組用マスク As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents CMSサム_上のフォルダに移動 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMSフォルダ_クイックボタン As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripMenuItem
End Class
