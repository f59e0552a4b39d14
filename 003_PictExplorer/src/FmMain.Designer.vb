Partial Class FmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FmMain))
        Me.上バーメイン中 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator37 = New System.Windows.Forms.ToolStripSeparator()
        Me.メインバーBTNの33編集オンオフ = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSBヒント設定作らない = New System.Windows.Forms.ToolStripButton()
        Me.メインバーのBTN２写真帳ドロップ = New System.Windows.Forms.ToolStripDropDownButton()
        Me.T全部写真帳 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator84 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem29 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem30 = New System.Windows.Forms.ToolStripMenuItem()
        Me.赤色チェックのファイルを写真帳形式で表示ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.サブフォルダを含めて写真帳にするToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator34 = New System.Windows.Forms.ToolStripSeparator()
        Me.写真帳の表紙を表示するToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator63 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator101 = New System.Windows.Forms.ToolStripSeparator()
        Me.メインバーBTN３出力 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItem49 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem51 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator39 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem56 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem55 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator52 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.メインバーBTNの５削除 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator74 = New System.Windows.Forms.ToolStripSeparator()
        Me.メインバーBTN２縮小画像 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.表示Btn2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.表示Btn3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.表示Btn4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator75 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSMI並べ = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem28 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem23 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem24 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem25 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem26 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem27 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator81 = New System.Windows.Forms.ToolStripSeparator()
        Me.T自動回転 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.メインバーBTN３大きさ = New System.Windows.Forms.ToolStripLabel()
        Me.サイズBTN1 = New System.Windows.Forms.ToolStripButton()
        Me.サイズBTN2 = New System.Windows.Forms.ToolStripButton()
        Me.サイズBTN3 = New System.Windows.Forms.ToolStripButton()
        Me.サイズBTN4 = New System.Windows.Forms.ToolStripButton()
        Me.サイズBTN5 = New System.Windows.Forms.ToolStripButton()
        Me.サイズBTN6 = New System.Windows.Forms.ToolStripButton()
        Me.サイズBTNのピッタリ小４ = New System.Windows.Forms.ToolStripButton()
        Me.サイズBTNのピッタリ小３ = New System.Windows.Forms.ToolStripButton()
        Me.サイズBTNのピッタリ小２ = New System.Windows.Forms.ToolStripButton()
        Me.サイズBTNのピッタリ小１ = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator83 = New System.Windows.Forms.ToolStripSeparator()
        Me.編集バーBTNの34コンパクト = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator46 = New System.Windows.Forms.ToolStripSeparator()
        Me.メインバーのBTN４選択ドロップ = New System.Windows.Forms.ToolStripSplitButton()
        Me.すべて選択ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.全写真を選択ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.みどりチェックを選択ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.赤チェックを選択ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.未チェックを選択ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.現在の選択外を選択ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator98 = New System.Windows.Forms.ToolStripSeparator()
        Me.設定ファイル選択モードToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.編集バーBTNの23新フォルダ = New System.Windows.Forms.ToolStripButton()
        Me.編集バーBTNの24win開く = New System.Windows.Forms.ToolStripButton()
        Me.上バーヘルプバー = New System.Windows.Forms.ToolStrip()
        Me.TSBタイトル9メニュー閉じる = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSBタイトル8ヘルプ = New System.Windows.Forms.ToolStripDropDownButton()
        Me.お問い合わせToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.製品版DL = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator67 = New System.Windows.Forms.ToolStripSeparator()
        Me.広告を非表示にするにはToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ライセンスキーToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.設定初期化ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.設定を初期化するToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator70 = New System.Windows.Forms.ToolStripSeparator()
        Me.バージョン情報ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSD説明書 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItem39 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem41 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator100 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem40 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator53 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSBタイトル7ファイル = New System.Windows.Forms.ToolStripDropDownButton()
        Me.TSM強制プレゼン７ = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator92 = New System.Windows.Forms.ToolStripSeparator()
        Me.ファイルの仕組みToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator86 = New System.Windows.Forms.ToolStripSeparator()
        Me.ファイルやフォルダの登録設定機能ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ライセンスキー登録ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.写真帳のページレイアウトToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ファイルやフォルダの一括削除ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSBタイトル６印刷 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.TSM強制プレゼン６ = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator91 = New System.Windows.Forms.ToolStripSeparator()
        Me.印刷出力ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ライセンスキーを入力して広告を消すToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator57 = New System.Windows.Forms.ToolStripSeparator()
        Me.ホームページ形式に出力ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PDF形式に保存テスト版ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.エクセル形式に出力ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.エクセル保存の説明ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.エクセル書式の編集ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator()
        Me.電子納品改ざん防止機能ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator59 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSBタイトル５編集 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.TSM強制プレゼン５ = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator90 = New System.Windows.Forms.ToolStripSeparator()
        Me.画像編集ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.メール向けに画像サイズを縮小するToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator45 = New System.Windows.Forms.ToolStripSeparator()
        Me.余白写真の利用ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.余白写真を挿入するToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.オリジナル予約写真の登録ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.写真の並べ替えToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.フォルダの並べ替えToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSBタイトル４文字 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.TSM強制プレゼン４ = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator93 = New System.Windows.Forms.ToolStripSeparator()
        Me.文字を入力するToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator()
        Me.文字のコピー貼付けToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.たくさんの写真に文字を一括入力するToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.よく使う文字を登録するToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.フォルダ名をコメント欄に表示ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.写真に連番を記入ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator73 = New System.Windows.Forms.ToolStripSeparator()
        Me.文字に着色するToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.文字のサイズ変更ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem36 = New System.Windows.Forms.ToolStripMenuItem()
        Me.文字データの保存方式ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSBタイトル３１仕分け = New System.Windows.Forms.ToolStripDropDownButton()
        Me.TSM強制プレゼン３ = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator88 = New System.Windows.Forms.ToolStripSeparator()
        Me.写真を要領よく閲覧するToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.似た写真を並べて比較するToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.削除したファイルを復元するToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.削除の仕組みの説明ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ボツ箱フォルダの場所の設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ボツ箱フォルダの一括削除ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.束ねる機能を使うToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.フォルダツリーを使うToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ここに戻る機能ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.クイック仕分けボタンを使うToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.クイック仕分けボタンを使うToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.アドレスに直接入力するToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.写真の並べ替えToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator99 = New System.Windows.Forms.ToolStripSeparator()
        Me.ネットワーク上で利用するToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator89 = New System.Windows.Forms.ToolStripSeparator()
        Me.データを共有して利用するToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ネットワーク上のフォルダを見るToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.クラウド上のフォルダを利用するToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSBタイトル２写真帳 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripSeparator33 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSM強制プレゼン２ = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.取り込みToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.本棚モードToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator58 = New System.Windows.Forms.ToolStripSeparator()
        Me.表紙ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSBタイトル１取込 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator55 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSBタイトル０ラベル = New System.Windows.Forms.ToolStripButton()
        Me.TSBヘルプ表札 = New System.Windows.Forms.ToolStripButton()
        Me.IL1 = New System.Windows.Forms.ImageList(Me.components)
        Me.TC1 = New System.Windows.Forms.TabControl()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.IL3 = New System.Windows.Forms.ImageList(Me.components)
        Me.お気に入りバー = New System.Windows.Forms.ToolStrip()
        Me.BTN左ツール新規アルバム = New System.Windows.Forms.ToolStripButton()
        Me.BTN左ツールお気に = New System.Windows.Forms.ToolStripButton()
        Me.BTN左ツールフォルダ = New System.Windows.Forms.ToolStripDropDownButton()
        Me.各種フォルダの登録設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM左コピー先１ = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM左コピー先2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM左ボツ箱 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator36 = New System.Windows.Forms.ToolStripSeparator()
        Me.お気に入りフォルダを登録ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.新しいアルバムを登録ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.クイック仕分けフォルダを登録ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ページレイアウト書式ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.コメント欄のレイアウトフォントToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.エクセルのひな形ファイルToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.データToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem20 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator68 = New System.Windows.Forms.ToolStripSeparator()
        Me.印刷時の広告を消す方法ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ライセンスキーToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator35 = New System.Windows.Forms.ToolStripSeparator()
        Me.設定リセットToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.設定を初期化するToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator54 = New System.Windows.Forms.ToolStripSeparator()
        Me.アプリライセンスキーはどうなるToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TC2 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.IL4 = New System.Windows.Forms.ImageList(Me.components)
        Me.段組用マスク = New System.Windows.Forms.Label()
        Me.CMS右パネル = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ウインドウズのエクスプローラで開くToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.CMS右パネル_ファイル貼り付け = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator38 = New System.Windows.Forms.ToolStripSeparator()
        Me.CMS右パネル_フォルダ新規作成 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMS右パネル_余白挿入 = New System.Windows.Forms.ToolStripMenuItem()
        Me.余白写真ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator48 = New System.Windows.Forms.ToolStripSeparator()
        Me.オリジナル写真の登録ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.CMS右パネル_プロパ = New System.Windows.Forms.ToolStripMenuItem()
        Me.Pn1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.IL2 = New System.Windows.Forms.ImageList(Me.components)
        Me.SB1 = New System.Windows.Forms.StatusStrip()
        Me.中止ボタン = New System.Windows.Forms.ToolStripStatusLabel()
        Me.プログレスバー = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.CMSアルツリー = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CMSアル_写真帳左BTN = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator66 = New System.Windows.Forms.ToolStripSeparator()
        Me.親フォルダの登録変更ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMSアル_親切替BTN = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMSアル_並替BTN = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator47 = New System.Windows.Forms.ToolStripSeparator()
        Me.CMSアル_フォルダ名変更BTN = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMSアル_新規フォルダBTN = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMSアル_フォルダ削除BTN = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator()
        Me.CMSアル_クイック登録BTN0 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMSアル_クイック登録BTN1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMSアル_クイック登録BTN3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.CMSアル_クイック登録BTN2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMSアル_WIN開くBTN = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator62 = New System.Windows.Forms.ToolStripSeparator()
        Me.CMSアル_プロパBTN = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMSお気 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CMSお気に_除外 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator31 = New System.Windows.Forms.ToolStripSeparator()
        Me.CMSお気_WINで開く = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMSフォルダ = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CMSフォルダ_クイックボタン = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMフォルダを束ねる = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMSフォルダ_写真帳にするボタン左 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMSフォルダ_写真帳サブ含まず = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMSフォルダ_写真帳サブ含む = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator97 = New System.Windows.Forms.ToolStripSeparator()
        Me.CMSフォルダ_お気追加BTN = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMSフォルダ_アル追加BTN = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsフォルダ_クイック追加BTN0 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsフォルダ_クイック追加BTN1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsフォルダ_クイック追加BTN3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmsフォルダ_クイック追加BTN2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator96 = New System.Windows.Forms.ToolStripSeparator()
        Me.CMSフォルダ_WINで開く = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMSフォルダ_新規フォルダBTN = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMSフォルダ_名前の変更btn = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMSフォルダ_タイル削除 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMSフォルダ_ノード削除 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMSフォルダ_ボツ箱削除 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator42 = New System.Windows.Forms.ToolStripSeparator()
        Me.CMSフォルダ_プロパBTN = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMSサム = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripTextBox5 = New System.Windows.Forms.ToolStripTextBox()
        Me.CMSサム_クイックボタン = New System.Windows.Forms.ToolStripMenuItem()
        Me.写真を閲覧するToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.開くToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMSサム_束ねる = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMSサム_上のフォルダに移動 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox6 = New System.Windows.Forms.ToolStripTextBox()
        Me.タイトル欄一括入力ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.回転ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator40 = New System.Windows.Forms.ToolStripSeparator()
        Me.写真のデータサイズを小さくするToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.写真の明るさ変更ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator41 = New System.Windows.Forms.ToolStripSeparator()
        Me.右回転ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.左回転ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.度回転ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator56 = New System.Windows.Forms.ToolStripSeparator()
        Me.文字欄コピーToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.文字欄貼付けToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem22 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem33 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.仕分けToolStripMenuItem = New System.Windows.Forms.ToolStripTextBox()
        Me.印刷またはデータ出力ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator43 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem17 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem18 = New System.Windows.Forms.ToolStripMenuItem()
        Me.エクセル保存新方式ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem19 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ファイルをコピーToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ファイルを削除ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.プロパティToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMSその他 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CMSその他_開く = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.CMSその他_削除 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.CMSその他_プロパ = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.CMSキング = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CMSキング_アルバム画面開く = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator32 = New System.Windows.Forms.ToolStripSeparator()
        Me.CMSキング_本棚から除外 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator49 = New System.Windows.Forms.ToolStripSeparator()
        Me.CMSキング_新しいフォルダ = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem45 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Pn左 = New System.Windows.Forms.Panel()
        Me.EV1 = New PictExplorer.エクスプローラパネル()
        Me.BTN開閉左 = New System.Windows.Forms.Label()
        Me.パネルバー左 = New System.Windows.Forms.Label()
        Me.周囲Lb左 = New System.Windows.Forms.Label()
        Me.Pn右 = New System.Windows.Forms.Panel()
        Me.EV2 = New PictExplorer.エクスプローラパネル()
        Me.TS戻るストリップ = New System.Windows.Forms.ToolStrip()
        Me.TSBここに戻るドロップ = New System.Windows.Forms.ToolStripDropDownButton()
        Me.アドレスをクリアToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator60 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSB戻る大1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSB戻る大2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSB戻る大3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSB戻る大4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSB戻る小1 = New System.Windows.Forms.ToolStripButton()
        Me.TSB戻る小2 = New System.Windows.Forms.ToolStripButton()
        Me.TSB戻る小3 = New System.Windows.Forms.ToolStripButton()
        Me.TSB戻る小4 = New System.Windows.Forms.ToolStripButton()
        Me.TSB右下ばつ = New System.Windows.Forms.ToolStripButton()
        Me.P右下設定 = New System.Windows.Forms.Panel()
        Me.Pチェックパネル = New System.Windows.Forms.Panel()
        Me.CH設定作らない = New System.Windows.Forms.CheckBox()
        Me.Ch設定を隠しファイル = New System.Windows.Forms.CheckBox()
        Me.Chツリー展開 = New System.Windows.Forms.CheckBox()
        Me.SCコピペ = New System.Windows.Forms.SplitContainer()
        Me.Chコピペ上書き = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Lbタイトルコピペ文字列 = New System.Windows.Forms.Label()
        Me.LBコメントコピペ文字列 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.TB無料か製品か = New System.Windows.Forms.ToolStripButton()
        Me.ライセンスBOX = New System.Windows.Forms.ToolStripButton()
        Me.保存形式 = New System.Windows.Forms.ToolStripButton()
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip()
        Me.枚数BOX = New System.Windows.Forms.ToolStripButton()
        Me.BTN開閉右 = New System.Windows.Forms.Label()
        Me.パネルバー右 = New System.Windows.Forms.Label()
        Me.周囲Lb右 = New System.Windows.Forms.Label()
        Me.Pnメインコンテナ = New System.Windows.Forms.Panel()
        Me.通知バー3 = New System.Windows.Forms.ToolStrip()
        Me.通知バー3ボタン = New System.Windows.Forms.ToolStripLabel()
        Me.PN起動時 = New System.Windows.Forms.Panel()
        Me.L初期警告上 = New System.Windows.Forms.Label()
        Me.L初期ボタンボタン押せ = New System.Windows.Forms.Label()
        Me.周囲Lb上 = New System.Windows.Forms.Label()
        Me.通知バー2 = New System.Windows.Forms.ToolStrip()
        Me.通知バーのラベル２ = New System.Windows.Forms.ToolStripLabel()
        Me.通知バーのバー２ = New System.Windows.Forms.ToolStripProgressBar()
        Me.上バーTS編集 = New System.Windows.Forms.ToolStrip()
        Me.編集バーBTN20開閉 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator87 = New System.Windows.Forms.ToolStripSeparator()
        Me.編集バーBTN１見る = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator76 = New System.Windows.Forms.ToolStripSeparator()
        Me.編集バーBTN２比べ = New System.Windows.Forms.ToolStripButton()
        Me.編集バーBTN３束ね = New System.Windows.Forms.ToolStripButton()
        Me.編集バーBTN４移す = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator71 = New System.Windows.Forms.ToolStripSeparator()
        Me.編集バーBTN５コピタイ = New System.Windows.Forms.ToolStripButton()
        Me.編集バーBTN７コピコメ = New System.Windows.Forms.ToolStripButton()
        Me.編集バーBTN６貼りタイ = New System.Windows.Forms.ToolStripButton()
        Me.編集バーBTN８貼りコメ = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator77 = New System.Windows.Forms.ToolStripSeparator()
        Me.編集バーBTN９一括 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator72 = New System.Windows.Forms.ToolStripSeparator()
        Me.編集バーBTN10色白 = New System.Windows.Forms.ToolStripButton()
        Me.編集バーBTN11色緑 = New System.Windows.Forms.ToolStripButton()
        Me.編集バーBTN12色赤 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator80 = New System.Windows.Forms.ToolStripSeparator()
        Me.編集バーBTN13縮め = New System.Windows.Forms.ToolStripButton()
        Me.編集バーBTN14明る = New System.Windows.Forms.ToolStripButton()
        Me.編集バーBTN15左回り = New System.Windows.Forms.ToolStripButton()
        Me.編集バーBTN16回り180 = New System.Windows.Forms.ToolStripButton()
        Me.編集バーBTN18右回り = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator85 = New System.Windows.Forms.ToolStripSeparator()
        Me.編集バーBTN19余白 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator79 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem34 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator78 = New System.Windows.Forms.ToolStripSeparator()
        Me.CMS取込2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CMSBTNコピ２ = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator65 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem47 = New System.Windows.Forms.ToolStripMenuItem()
        Me.月単位でフォルダをまとめるToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMS本棚モード = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem57 = New System.Windows.Forms.ToolStripMenuItem()
        Me.上バーメイン上 = New System.Windows.Forms.ToolStrip()
        Me.TSB本棚モード新 = New System.Windows.Forms.ToolStripButton()
        Me.TSB左下写真 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator()
        Me.ファイルToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.工事写真エクスプローラのデータの仕組みToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.編集ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.進むToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.元に戻すToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator()
        Me.切り取りToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.コピーToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.貼り付けToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.削除ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator()
        Me.すべて選択ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.表示ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.縮小画像の大きさToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator82 = New System.Windows.Forms.ToolStripSeparator()
        Me.表示モードToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.初回表示ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.シンプル表示ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ノーマル表示ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ベテラン表示ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator95 = New System.Windows.Forms.ToolStripSeparator()
        Me.起動回数ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.テストToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem32 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem35 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem38 = New System.Windows.Forms.ToolStripMenuItem()
        Me.シンプルモードを終了するToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.データToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.写真帳のページレイアウトToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.写真帳のフォント設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.エクセル保存のひな形ファイル編集ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ライセンスキーを登録するToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.コメント保存方式ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.方式を変更するToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.コメントデータを相互変換するToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator61 = New System.Windows.Forms.ToolStripSeparator()
        Me.コメント保存形式の説明ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.各設定の初期化ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.初期化するToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.現在のフォルダパスToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.保存できないメッセージToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ツールToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.データToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem37 = New System.Windows.Forms.ToolStripMenuItem()
        Me.工事写真エクスプローラが自動生成したファイルを一括で削除するToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator69 = New System.Windows.Forms.ToolStripSeparator()
        Me.ヘルプToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSB左下取込 = New System.Windows.Forms.ToolStripButton()
        Me.TSS5左下バー = New System.Windows.Forms.ToolStripSeparator()
        Me.ノーマルBTN安藤安藤 = New System.Windows.Forms.ToolStripButton()
        Me.ノーマルBTN安藤里道 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator94 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSB2元に戻す = New System.Windows.Forms.ToolStripButton()
        Me.TSB3やり直し = New System.Windows.Forms.ToolStripButton()
        Me.TSB4フォルダ上へ = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator64 = New System.Windows.Forms.ToolStripSeparator()
        Me.更新ボタン = New System.Windows.Forms.ToolStripButton()
        Me.アドレスバー = New System.Windows.Forms.ToolStripComboBox()
        Me.ノーマルTB203移動 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator51 = New System.Windows.Forms.ToolStripSeparator()
        Me.ノーマルBTN履歴 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.TSB教えてボタン = New System.Windows.Forms.ToolStripButton()
        Me.ノーマルBTN左ツール展開 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.TS上バー = New System.Windows.Forms.ToolStrip()
        Me.フォルダ新規作成ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem21 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator44 = New System.Windows.Forms.ToolStripSeparator()
        Me.CMSBTNコピ１ = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMS取込1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem46 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMSクイック = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Ｓｔｅｐ１購入方法ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ｓｔｅｐ２ライセンスキーの請求ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ｓｔｅｐ３ライセンスキーの入力ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator50 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripTextBox3 = New System.Windows.Forms.ToolStripTextBox()
        Me.発行ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMSライセンス = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripTextBox2 = New System.Windows.Forms.ToolStripTextBox()
        Me.上バーメイン中.SuspendLayout()
        Me.上バーヘルプバー.SuspendLayout()
        Me.TC1.SuspendLayout()
        Me.お気に入りバー.SuspendLayout()
        Me.TC2.SuspendLayout()
        Me.CMS右パネル.SuspendLayout()
        Me.SB1.SuspendLayout()
        Me.CMSアルツリー.SuspendLayout()
        Me.CMSお気.SuspendLayout()
        Me.CMSフォルダ.SuspendLayout()
        Me.CMSサム.SuspendLayout()
        Me.CMSその他.SuspendLayout()
        Me.CMSキング.SuspendLayout()
        Me.Pn左.SuspendLayout()
        Me.Pn右.SuspendLayout()
        Me.TS戻るストリップ.SuspendLayout()
        Me.P右下設定.SuspendLayout()
        Me.Pチェックパネル.SuspendLayout()
        CType(Me.SCコピペ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SCコピペ.Panel1.SuspendLayout()
        Me.SCコピペ.Panel2.SuspendLayout()
        Me.SCコピペ.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.StatusStrip2.SuspendLayout()
        Me.Pnメインコンテナ.SuspendLayout()
        Me.通知バー3.SuspendLayout()
        Me.PN起動時.SuspendLayout()
        Me.通知バー2.SuspendLayout()
        Me.上バーTS編集.SuspendLayout()
        Me.CMS取込2.SuspendLayout()
        Me.CMS本棚モード.SuspendLayout()
        Me.上バーメイン上.SuspendLayout()
        Me.CMS取込1.SuspendLayout()
        Me.CMSライセンス.SuspendLayout()
        Me.SuspendLayout()
        '
        '上バーメイン中
        '
        Me.上バーメイン中.BackColor = System.Drawing.SystemColors.Control
        Me.上バーメイン中.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.上バーメイン中.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.上バーメイン中.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator37, Me.メインバーBTNの33編集オンオフ, Me.ToolStripSeparator19, Me.TSBヒント設定作らない, Me.メインバーのBTN２写真帳ドロップ, Me.ToolStripSeparator101, Me.メインバーBTN３出力, Me.メインバーBTNの５削除, Me.ToolStripSeparator74, Me.メインバーBTN２縮小画像, Me.ToolStripSeparator81, Me.T自動回転, Me.ToolStripSeparator7, Me.メインバーBTN３大きさ, Me.サイズBTN1, Me.サイズBTN2, Me.サイズBTN3, Me.サイズBTN4, Me.サイズBTN5, Me.サイズBTN6, Me.サイズBTNのピッタリ小４, Me.サイズBTNのピッタリ小３, Me.サイズBTNのピッタリ小２, Me.サイズBTNのピッタリ小１, Me.ToolStripSeparator83, Me.編集バーBTNの34コンパクト, Me.ToolStripSeparator46, Me.メインバーのBTN４選択ドロップ, Me.編集バーBTNの23新フォルダ, Me.編集バーBTNの24win開く})
        Me.上バーメイン中.Location = New System.Drawing.Point(69, 0)
        Me.上バーメイン中.Name = "上バーメイン中"
        Me.上バーメイン中.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.上バーメイン中.Size = New System.Drawing.Size(1089, 46)
        Me.上バーメイン中.TabIndex = 8
        Me.上バーメイン中.Text = "ToolStrip1"
        '
        'ToolStripSeparator37
        '
        Me.ToolStripSeparator37.Name = "ToolStripSeparator37"
        Me.ToolStripSeparator37.Size = New System.Drawing.Size(6, 46)
        '
        'メインバーBTNの33編集オンオフ
        '
        Me.メインバーBTNの33編集オンオフ.BackColor = System.Drawing.Color.WhiteSmoke
        Me.メインバーBTNの33編集オンオフ.Image = My.Resources.Resources._2101バー編集小
        Me.メインバーBTNの33編集オンオフ.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.メインバーBTNの33編集オンオフ.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.メインバーBTNの33編集オンオフ.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.メインバーBTNの33編集オンオフ.Name = "メインバーBTNの33編集オンオフ"
        Me.メインバーBTNの33編集オンオフ.Size = New System.Drawing.Size(34, 43)
        Me.メインバーBTNの33編集オンオフ.Text = "開く"
        Me.メインバーBTNの33編集オンオフ.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.メインバーBTNの33編集オンオフ.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(6, 46)
        '
        'TSBヒント設定作らない
        '
        Me.TSBヒント設定作らない.BackColor = System.Drawing.SystemColors.Control
        Me.TSBヒント設定作らない.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBヒント設定作らない.ForeColor = System.Drawing.Color.Black
        Me.TSBヒント設定作らない.Image = My.Resources.Resources._2101保存オン３
        Me.TSBヒント設定作らない.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSBヒント設定作らない.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBヒント設定作らない.Name = "TSBヒント設定作らない"
        Me.TSBヒント設定作らない.Size = New System.Drawing.Size(109, 43)
        Me.TSBヒント設定作らない.Text = "[データ保存]オンにする"
        Me.TSBヒント設定作らない.ToolTipText = "押してください"
        '
        'メインバーのBTN２写真帳ドロップ
        '
        Me.メインバーのBTN２写真帳ドロップ.BackColor = System.Drawing.SystemColors.Control
        Me.メインバーのBTN２写真帳ドロップ.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T全部写真帳, Me.ToolStripSeparator84, Me.ToolStripMenuItem29, Me.ToolStripMenuItem30, Me.赤色チェックのファイルを写真帳形式で表示ToolStripMenuItem, Me.サブフォルダを含めて写真帳にするToolStripMenuItem, Me.ToolStripSeparator34, Me.写真帳の表紙を表示するToolStripMenuItem, Me.ToolStripSeparator63})
        Me.メインバーのBTN２写真帳ドロップ.Image = My.Resources.Resources.写真帳_３右
        Me.メインバーのBTN２写真帳ドロップ.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.メインバーのBTN２写真帳ドロップ.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.メインバーのBTN２写真帳ドロップ.Name = "メインバーのBTN２写真帳ドロップ"
        Me.メインバーのBTN２写真帳ドロップ.Size = New System.Drawing.Size(116, 43)
        Me.メインバーのBTN２写真帳ドロップ.Text = "写真帳にする"
        '
        'T全部写真帳
        '
        Me.T全部写真帳.BackColor = System.Drawing.Color.Cyan
        Me.T全部写真帳.Image = My.Resources.Resources.写真帳_３右
        Me.T全部写真帳.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.T全部写真帳.Name = "T全部写真帳"
        Me.T全部写真帳.Size = New System.Drawing.Size(334, 38)
        Me.T全部写真帳.Text = "フォルダ内の全ファイル　を写真帳形式で表示"
        '
        'ToolStripSeparator84
        '
        Me.ToolStripSeparator84.Name = "ToolStripSeparator84"
        Me.ToolStripSeparator84.Size = New System.Drawing.Size(331, 6)
        '
        'ToolStripMenuItem29
        '
        Me.ToolStripMenuItem29.Image = My.Resources.Resources.写真帳選択
        Me.ToolStripMenuItem29.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem29.Name = "ToolStripMenuItem29"
        Me.ToolStripMenuItem29.Size = New System.Drawing.Size(334, 38)
        Me.ToolStripMenuItem29.Text = "選択中のファイル　を写真帳形式で表示"
        '
        'ToolStripMenuItem30
        '
        Me.ToolStripMenuItem30.Image = My.Resources.Resources.写真帳みどり
        Me.ToolStripMenuItem30.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem30.Name = "ToolStripMenuItem30"
        Me.ToolStripMenuItem30.Size = New System.Drawing.Size(334, 38)
        Me.ToolStripMenuItem30.Text = "「みどり色」チェックのファイル　を写真帳形式で表示"
        '
        '赤色チェックのファイルを写真帳形式で表示ToolStripMenuItem
        '
        Me.赤色チェックのファイルを写真帳形式で表示ToolStripMenuItem.Image = My.Resources.Resources.写真帳_赤
        Me.赤色チェックのファイルを写真帳形式で表示ToolStripMenuItem.Name = "赤色チェックのファイルを写真帳形式で表示ToolStripMenuItem"
        Me.赤色チェックのファイルを写真帳形式で表示ToolStripMenuItem.Size = New System.Drawing.Size(334, 38)
        Me.赤色チェックのファイルを写真帳形式で表示ToolStripMenuItem.Text = "「赤色」チェックのファイル　を写真帳形式で表示"
        '
        'サブフォルダを含めて写真帳にするToolStripMenuItem
        '
        Me.サブフォルダを含めて写真帳にするToolStripMenuItem.Image = My.Resources.Resources.フォルダ以下写真帳_緑
        Me.サブフォルダを含めて写真帳にするToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.サブフォルダを含めて写真帳にするToolStripMenuItem.Name = "サブフォルダを含めて写真帳にするToolStripMenuItem"
        Me.サブフォルダを含めて写真帳にするToolStripMenuItem.Size = New System.Drawing.Size(334, 38)
        Me.サブフォルダを含めて写真帳にするToolStripMenuItem.Text = "サブフォルダを含めて写真帳にする"
        '
        'ToolStripSeparator34
        '
        Me.ToolStripSeparator34.Name = "ToolStripSeparator34"
        Me.ToolStripSeparator34.Size = New System.Drawing.Size(331, 6)
        '
        '写真帳の表紙を表示するToolStripMenuItem
        '
        Me.写真帳の表紙を表示するToolStripMenuItem.Image = My.Resources.Resources._083
        Me.写真帳の表紙を表示するToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.写真帳の表紙を表示するToolStripMenuItem.Name = "写真帳の表紙を表示するToolStripMenuItem"
        Me.写真帳の表紙を表示するToolStripMenuItem.Size = New System.Drawing.Size(334, 38)
        Me.写真帳の表紙を表示するToolStripMenuItem.Text = "写真帳の表紙を表示する"
        '
        'ToolStripSeparator63
        '
        Me.ToolStripSeparator63.Name = "ToolStripSeparator63"
        Me.ToolStripSeparator63.Size = New System.Drawing.Size(331, 6)
        '
        'ToolStripSeparator101
        '
        Me.ToolStripSeparator101.Name = "ToolStripSeparator101"
        Me.ToolStripSeparator101.Size = New System.Drawing.Size(6, 46)
        '
        'メインバーBTN３出力
        '
        Me.メインバーBTN３出力.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem49, Me.ToolStripMenuItem51, Me.ToolStripSeparator39, Me.ToolStripMenuItem56, Me.ToolStripMenuItem55, Me.ToolStripSeparator52, Me.ToolStripMenuItem2})
        Me.メインバーBTN３出力.Image = My.Resources.Resources._055
        Me.メインバーBTN３出力.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.メインバーBTN３出力.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.メインバーBTN３出力.Name = "メインバーBTN３出力"
        Me.メインバーBTN３出力.Size = New System.Drawing.Size(45, 43)
        '
        'ToolStripMenuItem49
        '
        Me.ToolStripMenuItem49.Image = My.Resources.Resources._055
        Me.ToolStripMenuItem49.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem49.Name = "ToolStripMenuItem49"
        Me.ToolStripMenuItem49.Size = New System.Drawing.Size(346, 38)
        Me.ToolStripMenuItem49.Text = "写真を並べて一覧印刷　"
        '
        'ToolStripMenuItem51
        '
        Me.ToolStripMenuItem51.Image = My.Resources.Resources._548
        Me.ToolStripMenuItem51.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem51.Name = "ToolStripMenuItem51"
        Me.ToolStripMenuItem51.Size = New System.Drawing.Size(346, 38)
        Me.ToolStripMenuItem51.Text = "写真を並べてPDFファイルで保存"
        '
        'ToolStripSeparator39
        '
        Me.ToolStripSeparator39.Name = "ToolStripSeparator39"
        Me.ToolStripSeparator39.Size = New System.Drawing.Size(343, 6)
        '
        'ToolStripMenuItem56
        '
        Me.ToolStripMenuItem56.Image = My.Resources.Resources._2011新エクセル保存
        Me.ToolStripMenuItem56.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem56.Name = "ToolStripMenuItem56"
        Me.ToolStripMenuItem56.Size = New System.Drawing.Size(346, 38)
        Me.ToolStripMenuItem56.Text = "写真を並べてエクセルで保存（新方式・テスト中）"
        '
        'ToolStripMenuItem55
        '
        Me.ToolStripMenuItem55.Image = My.Resources.Resources._165
        Me.ToolStripMenuItem55.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem55.Name = "ToolStripMenuItem55"
        Me.ToolStripMenuItem55.Size = New System.Drawing.Size(346, 38)
        Me.ToolStripMenuItem55.Text = "写真を並べてエクセルで保存（従来方式）(非推奨)"
        '
        'ToolStripSeparator52
        '
        Me.ToolStripSeparator52.Name = "ToolStripSeparator52"
        Me.ToolStripSeparator52.Size = New System.Drawing.Size(343, 6)
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Image = My.Resources.Resources._2012悪魔
        Me.ToolStripMenuItem2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(346, 38)
        Me.ToolStripMenuItem2.Text = "電子納品の改ざん防止機能"
        '
        'メインバーBTNの５削除
        '
        Me.メインバーBTNの５削除.Image = My.Resources.Resources.削除_小
        Me.メインバーBTNの５削除.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.メインバーBTNの５削除.Name = "メインバーBTNの５削除"
        Me.メインバーBTNの５削除.Size = New System.Drawing.Size(24, 43)
        '
        'ToolStripSeparator74
        '
        Me.ToolStripSeparator74.Name = "ToolStripSeparator74"
        Me.ToolStripSeparator74.Size = New System.Drawing.Size(6, 46)
        '
        'メインバーBTN２縮小画像
        '
        Me.メインバーBTN２縮小画像.BackColor = System.Drawing.SystemColors.Control
        Me.メインバーBTN２縮小画像.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.表示Btn2, Me.表示Btn3, Me.表示Btn4, Me.ToolStripSeparator75, Me.TSMI並べ})
        Me.メインバーBTN２縮小画像.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.メインバーBTN２縮小画像.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.メインバーBTN２縮小画像.Name = "メインバーBTN２縮小画像"
        Me.メインバーBTN２縮小画像.Size = New System.Drawing.Size(サム基準サイズ1, 43)
        Me.メインバーBTN２縮小画像.Text = "表示内容："
        Me.メインバーBTN２縮小画像.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        '表示Btn2
        '
        Me.表示Btn2.Image = My.Resources.Resources._640
        Me.表示Btn2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.表示Btn2.Name = "表示Btn2"
        Me.表示Btn2.Size = New System.Drawing.Size(159, 38)
        Me.表示Btn2.Text = "写真だけ"
        Me.表示Btn2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        '表示Btn3
        '
        Me.表示Btn3.Image = My.Resources.Resources._641
        Me.表示Btn3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.表示Btn3.Name = "表示Btn3"
        Me.表示Btn3.Size = New System.Drawing.Size(159, 38)
        Me.表示Btn3.Text = "写真と文字欄"
        Me.表示Btn3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        '表示Btn4
        '
        Me.表示Btn4.Image = My.Resources.Resources._642
        Me.表示Btn4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.表示Btn4.Name = "表示Btn4"
        Me.表示Btn4.Size = New System.Drawing.Size(159, 38)
        Me.表示Btn4.Text = "詳細表示"
        Me.表示Btn4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'ToolStripSeparator75
        '
        Me.ToolStripSeparator75.Name = "ToolStripSeparator75"
        Me.ToolStripSeparator75.Size = New System.Drawing.Size(156, 6)
        '
        'TSMI並べ
        '
        Me.TSMI並べ.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem28, Me.ToolStripMenuItem23, Me.ToolStripMenuItem24, Me.ToolStripMenuItem25, Me.ToolStripMenuItem26, Me.ToolStripMenuItem27})
        Me.TSMI並べ.Image = CType(resources.GetObject("TSMI並べ.Image"), System.Drawing.Image)
        Me.TSMI並べ.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSMI並べ.Name = "TSMI並べ"
        Me.TSMI並べ.Size = New System.Drawing.Size(159, 38)
        Me.TSMI並べ.Text = "写真の並べ方"

        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub

End Class
