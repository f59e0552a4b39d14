' Declares the fields of the main Windows Forms window FmMain. Private fields hold its working
' state: album and catalogue objects, the tile view, folder navigation, the thumbnail size steps,
' drag and click positions, layout widths, progress counters, a cancel flag and the lock objects
' that go with them. The Friend WithEvents fields are the toolbars, menus, panels, labels, status
' strips and timers that make up the window. No methods are declared here. All parts of the
' partial class compile into one type, so they all read and write these same fields, and the
' WithEvents declarations let their handlers bind with Handles clauses.
Imports System.ComponentModel
Imports System.Web
Imports ClosedXML.Excel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' The current album object. Like every reference field here, it is Nothing until some code
    ''' assigns it, so code that reads it must run after that assignment or check for Nothing first.
    ''' </summary>
    Private プラ_アルバム型 As アルバム型
    ''' <summary>
    ''' The catalogue element paired with the thumbnails. It is declared as a single reference, not
    ''' a collection, so it can refer to only one element at a time.
    ''' </summary>
    Private プラ_サムネイルのカタログ要素 As カタログ要素クラス
    ''' <summary>
    ''' The tile collection for the main view. It is kept in a field so that every handler of the
    ''' form works on the same instance.
    ''' </summary>
    Private プラ_メインタイルズ As タイルズ
    ''' <summary>
    ''' Holds the folders for stepping back. ArrayList is non-generic and stores Object, so each
    ''' item read from it needs a cast to its real type, and a wrong type fails only at run time. It
    ''' must be created with New before its first Add.
    ''' </summary>
    Private プラ_戻るフォルダリスト As ArrayList

    ''' <summary>
    ''' Stays Nothing until a folder path is assigned, so a string comparison or Length call on it
    ''' needs a Nothing check first.
    ''' </summary>
    Private プラ_次のフォルダ As String
    ''' <summary>
    ''' The only thumbnail base size that is a variable rather than a Const, so its value can change
    ''' while the form runs. It holds 0 until assigned, and any scaling that divides by it must wait
    ''' for a real value.
    ''' </summary>
    Private サム基準サイズ0 As Integer
    ''' <summary>
    ''' The fixed thumbnail steps grow by about one and a half times each: 80, 120, 180, 270, then
    ''' 400 (the 1.5 factor would give 405), then 600. So moving one step changes the thumbnail
    ''' width by roughly half again.
    ''' </summary>
    Private Const サム基準サイズ1 As Integer = 80
    Private Const サム基準サイズ2 As Integer = 120
    Private Const サム基準サイズ3 As Integer = 180
    Private Const サム基準サイズ4 As Integer = 270
    Private Const サム基準サイズ5 As Integer = 400
    Private Const サム基準サイズ6 As Integer = 600
    ''' <summary>
    ''' This size is outside the 1.5 series above. At 95 it lies between steps 1 and 2.
    ''' </summary>
    Private Const サム基準サイズXP As Integer = 95

    ''' <summary>
    ''' Records the MiniPict tile a context menu strip was opened on. A menu item's Click handler
    ''' gets only the menu item as sender, so this field is how the handler finds the tile it should
    ''' act on.
    ''' </summary>
    Private プラ_CMS呼び出しタイル As MiniPict
    ''' <summary>
    ''' The tree node counterpart of the tile field above. It is set when a context menu is opened
    ''' from the tree so that menu handlers can reach the node.
    ''' </summary>
    Private プラ_CMS呼び出しノード As TreeNode

    ''' <summary>
    ''' Toggle state for showing the toolbar menus, read back to decide which way the next toggle
    ''' goes.
    ''' </summary>
    Private プラ_ツールバー_メニュー表示 As Boolean
    ''' <summary>
    ''' Holds the quick folder code strip object so that it is kept for the form's lifetime rather
    ''' than rebuilt at each use.
    ''' </summary>
    Private プラ_仕分けストリップ As クイックフォルダコード
    ''' <summary>
    ''' Tells a shared folder context menu which source opened it: True for a MiniPict, otherwise
    ''' the tree. It has to be set before the menu's items run so that they pick the right target
    ''' field, the tile or the node.
    ''' </summary>
    Private プラ_CMSフォルダがミニピクトから呼び出されました As Boolean
    ''' <summary>
    ''' A one-shot Boolean. While it is True, checks during initialisation can be passed over, and
    ''' it starts False like every Boolean field.
    ''' </summary>
    Private プラ初期化時強制通過させる As Boolean
    ''' <summary>
    ''' Starts False. Once set True it prevents the same warning from being shown again for the
    ''' form's lifetime.
    ''' </summary>
    Private 警告済み As Boolean

    ''' <summary>
    ''' Two separate drag flags keep a tile drag meant for dropping onto a MiniPict apart from a
    ''' tile drag meant for reordering. Both start False, and each should be cleared when its drag
    ''' ends so that later mouse moves are not taken as dragging.
    ''' </summary>
    Private minipictドロップ用フラグ_タイルドラッグ中 As Boolean
    Private 並べ替え用フラグ_タイルドラッグ中 As Boolean
    ''' <summary>
    ''' Point is a value type, so this starts at (0,0) rather than Nothing. Any distance measured
    ''' from it before the first mouse-down is measured from the origin.
    ''' </summary>
    Private mouseDownPoint As Point

    ''' <summary>
    ''' The largest count of rows and columns. It starts at 0, so a layout loop bounded by it runs
    ''' no times until it is set.
    ''' </summary>
    Private 最大行列数 As Integer

    ''' <summary>
    ''' A saved copy of a window state, compared with the form's WindowState to notice changes. It
    ''' starts as FormWindowState.Normal because that member's value is 0, the default for the enum.
    ''' </summary>
    Private 今のウインドウサイズ As FormWindowState


    ''' <summary>
    ''' A tree node held between events. It is Nothing until set, so handlers reading it must allow
    ''' for no node.
    ''' </summary>
    Private ポイントアイテム As TreeNode




    ''' <summary>
    ''' The click position, stored as a value-type Point that starts at (0,0).
    ''' </summary>
    Private クリック位置 As Point

    ''' <summary>
    ''' Holds a starting value so that later changes can be measured against it. It is 0 until
    ''' assigned.
    ''' </summary>
    Private ヨリ初期値 As Integer

    ''' <summary>
    ''' The left and right widths saved as a pair so the two side areas can be put back to their
    ''' earlier widths. Both are 0 until recorded, and restoring before recording would set zero
    ''' widths.
    ''' </summary>
    Private 元のヨコ幅左 As Integer
    Private 元のヨコ幅右 As Integer

    ''' <summary>
    ''' Progress is kept as a count over a denominator; for example, 30 over 120 is 25 percent. Both
    ''' are Integer, so the division must use floating point or multiply first: 30 \ 120 is 0. A
    ''' denominator of 0 must be avoided before dividing.
    ''' </summary>
    Private 進捗状況通知用変数 As Integer
    Private 進捗状況通知用分母 As Integer
    ''' <summary>
    ''' Reads and writes of a Boolean are atomic in .NET. Even so, a loop on another thread is not
    ''' guaranteed to see a change promptly unless access goes through a lock or volatile reads.
    ''' </summary>
    Private キャンセルフラグ As Boolean
    ''' <summary>
    ''' Four separate lock objects let the shared general, result, cancel and time values each be
    ''' locked on its own, so a thread holding one does not block threads using another. They are
    ''' declared without New and stay Nothing until an instance is assigned, and SyncLock on Nothing
    ''' throws, so each must be created before its first use.
    ''' </summary>
    Private 変数のロックに必要なダミーオブジェクト As Object
    Private 変数のロックに必要なダミーオブジェクト結果 As Object
    Private 変数のロックに必要なダミーオブジェクトキャンセル As Object
    Private 変数のロックに必要なダミーオブジェクト時間 As Object
    ''' <summary>
    ''' The compact flags for the edit bar and the main bar are Integer rather than Boolean, so each
    ''' can hold more than two states.
    ''' </summary>
    Private プラコンパクトフラグ編集バー As Integer
    Private プラコンパクトフラグメインバー As Integer

    ''' <summary>
    ''' The container for non-visual components of the form. Disposing the container disposes every
    ''' component that was added to it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every WithEvents control field is a property in VB. Assigning a new instance detaches the
    ''' Handles-bound handlers from the old control and attaches them to the new one, and assigning
    ''' Nothing leaves the handlers bound to nothing.
    ''' </summary>
    Friend WithEvents CMS取込2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CMSBTNコピ２ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 親フォルダの登録変更ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMSアル_親切替BTN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTextBox5 As System.Windows.Forms.ToolStripTextBox
    ''' <summary>
    ''' Despite its MenuItem suffix this field is a ToolStripTextBox. It has no Checked property and
    ''' no DropDownItems, and it offers text editing.
    ''' </summary>
    Friend WithEvents 仕分けToolStripMenuItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripTextBox6 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ファイルをコピーToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 写真のデータサイズを小さくするToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 写真の明るさ変更ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 印刷またはデータ出力ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator43 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem17 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem18 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem19 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents エクセル保存新方式ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents プロパティToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator24 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' A ToolStripDropDownButton opens its drop-down when clicked rather than raising a separate
    ''' button action, so each output choice is reached through its own menu item.
    ''' </summary>
    Friend WithEvents メインバーBTN３出力 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripMenuItem49 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem51 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator39 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem55 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem56 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A second context menu strip, assigned to controls separately from CMS取込2, so each menu has
    ''' its own set of items.
    ''' </summary>
    Friend WithEvents CMS本棚モード As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem57 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator52 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator37 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator46 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 写真を閲覧するToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSBタイトル１取込 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' One of the top tool strips. Its buttons belong to this strip's Items collection, so hiding
    ''' the strip hides all of them at once.
    ''' </summary>
    Friend WithEvents 上バーメイン上 As System.Windows.Forms.ToolStrip
    Friend WithEvents StatusStrip2 As System.Windows.Forms.StatusStrip
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents TB無料か製品か As System.Windows.Forms.ToolStripButton
    Friend WithEvents 更新ボタン As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' A ToolStripComboBox has both a text part and a list, so code reading the address must decide
    ''' between Text and SelectedItem.
    ''' </summary>
    Friend WithEvents アドレスバー As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ノーマルTB203移動 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ノーマルBTN履歴 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripSeparator51 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSB2元に戻す As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSB3やり直し As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSB4フォルダ上へ As System.Windows.Forms.ToolStripButton
    Friend WithEvents BTN左ツール新規アルバム As System.Windows.Forms.ToolStripButton
    Friend WithEvents BTN左ツールお気に As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' This count display is a ToolStripButton, so it can be clicked as well as show text.
    ''' </summary>
    Friend WithEvents 枚数BOX As System.Windows.Forms.ToolStripButton
    Friend WithEvents ライセンスBOX As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSBタイトル２写真帳 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents 表紙ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator25 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 取り込みToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 本棚モードToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSBタイトル４文字 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents 文字を入力するToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents たくさんの写真に文字を一括入力するToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 文字データの保存方式ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSS5左下バー As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents よく使う文字を登録するToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents フォルダ名をコメント欄に表示ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 写真に連番を記入ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSBタイトル５編集 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents 画像編集ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents メール向けに画像サイズを縮小するToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSBタイトル６印刷 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents 電子納品改ざん防止機能ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator26 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PDF形式に保存テスト版ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 印刷出力ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator57 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSBタイトル7ファイル As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ファイルやフォルダの登録設定機能ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ファイルの仕組みToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSBタイトル8ヘルプ As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents 広告を非表示にするにはToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents お問い合わせToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 製品版DL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents バージョン情報ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSB本棚モード新 As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' A Panel is a container control, so hiding it hides every control placed inside it.
    ''' </summary>
    Friend WithEvents P右下設定 As System.Windows.Forms.Panel
    Friend WithEvents TSBタイトル9メニュー閉じる As System.Windows.Forms.ToolStripButton
    Friend WithEvents ファイルやフォルダの一括削除ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A separate tool strip for the return buttons. The three TSB戻る大 items below are menu items of
    ''' a drop-down button.
    ''' </summary>
    Friend WithEvents TS戻るストリップ As System.Windows.Forms.ToolStrip
    Friend WithEvents TSBここに戻るドロップ As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents TSB戻る大1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSB戻る大2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSB戻る大3 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The edit tool strip. Its buttons sit on a separate ToolStrip from the main bar, so the two
    ''' bars can be shown or hidden independently.
    ''' </summary>
    Friend WithEvents 上バーTS編集 As System.Windows.Forms.ToolStrip
    Friend WithEvents 編集バーBTN２比べ As System.Windows.Forms.ToolStripButton
    Friend WithEvents 編集バーBTN４移す As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator71 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 編集バーBTN５コピタイ As System.Windows.Forms.ToolStripButton
    Friend WithEvents 編集バーBTN６貼りタイ As System.Windows.Forms.ToolStripButton
    Friend WithEvents 編集バーBTN７コピコメ As System.Windows.Forms.ToolStripButton
    Friend WithEvents 編集バーBTN８貼りコメ As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator72 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 編集バーBTN９一括 As System.Windows.Forms.ToolStripButton
    Friend WithEvents 編集バーBTN11色緑 As System.Windows.Forms.ToolStripButton
    Friend WithEvents 編集バーBTN12色赤 As System.Windows.Forms.ToolStripButton
    Friend WithEvents 編集バーBTN10色白 As System.Windows.Forms.ToolStripButton
    Friend WithEvents 編集バーBTN13縮め As System.Windows.Forms.ToolStripButton
    Friend WithEvents 編集バーBTN15左回り As System.Windows.Forms.ToolStripButton
    Friend WithEvents 編集バーBTN16回り180 As System.Windows.Forms.ToolStripButton
    Friend WithEvents 編集バーBTN18右回り As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator76 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 編集バーBTN１見る As System.Windows.Forms.ToolStripButton
    Friend WithEvents 編集バーBTN３束ね As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator77 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator78 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator80 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 編集バーBTN14明る As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' Four size buttons for fitting the thumbnails sit on the strip as separate ToolStripButtons,
    ''' each with its own Click event.
    ''' </summary>
    Friend WithEvents サイズBTNのピッタリ小１ As System.Windows.Forms.ToolStripButton
    Friend WithEvents サイズBTNのピッタリ小２ As System.Windows.Forms.ToolStripButton
    Friend WithEvents サイズBTNのピッタリ小３ As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' A drop-down button grouping the blank-photo choices. Picking one raises the Click event of
    ''' the chosen menu item, not of this button.
    ''' </summary>
    Friend WithEvents 編集バーBTN19余白 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripMenuItem13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator79 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem34 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 印刷時の広告を消す方法ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator85 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSBタイトル０ラベル As System.Windows.Forms.ToolStripButton
    Friend WithEvents 編集バーBTN20開閉 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator87 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSB教えてボタン As System.Windows.Forms.ToolStripButton
    Friend WithEvents メインバーBTNの33編集オンオフ As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator35 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 設定リセットToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 設定を初期化するToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 各種フォルダの登録設定ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSM左コピー先１ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSM左コピー先2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSM左ボツ箱 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents お気に入りフォルダを登録ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 新しいアルバムを登録ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ここに戻る機能ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents クイック仕分けボタンを使うToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents クイック仕分けボタンを使うToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents アドレスに直接入力するToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator99 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 写真を要領よく閲覧するToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 似た写真を並べて比較するToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSM強制プレゼン２ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator58 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator86 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 写真の並べ替えToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ネットワーク上で利用するToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator89 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents データを共有して利用するToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ネットワーク上のフォルダを見るToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents クラウド上のフォルダを利用するToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 編集バーBTNの23新フォルダ As System.Windows.Forms.ToolStripButton
    Friend WithEvents 編集バーBTNの24win開く As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSBヘルプ表札 As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' System.Windows.Forms.Timer raises Tick on the UI thread, so its handler can touch controls
    ''' directly without Invoke. A long Tick handler freezes the window while it runs.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ToolStripSeparator84 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ノーマルBTN左ツール展開 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator45 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 余白写真の利用ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 余白写真を挿入するToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents オリジナル予約写真の登録ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents フォルダの並べ替えToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 写真の並べ替えToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' These open and close buttons are Labels. A Label cannot be selected or take keyboard focus,
    ''' so they respond only to mouse clicks.
    ''' </summary>
    Friend WithEvents BTN開閉左 As System.Windows.Forms.Label
    Friend WithEvents BTN開閉右 As System.Windows.Forms.Label
    ''' <summary>
    ''' A ToolStripSplitButton raises ButtonClick for its main part and shows its drop-down items
    ''' for the arrow part. The select-all, colour-check and inverse selection items are reached
    ''' only through the arrow.
    ''' </summary>
    Friend WithEvents メインバーのBTN４選択ドロップ As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents すべて選択ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 全写真を選択ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents みどりチェックを選択ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 赤チェックを選択ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 未チェックを選択ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 現在の選択外を選択ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 編集バーBTNの34コンパクト As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator82 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' The display mode items are kept as separate menu items, so marking the current mode means
    ''' setting the Checked state of each item.
    ''' </summary>
    Friend WithEvents 表示モードToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 初回表示ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents シンプル表示ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ノーマル表示ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ベテラン表示ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator95 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 起動回数ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents テストToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem32 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem35 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem38 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents シンプルモードを終了するToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A panel for the startup state that holds two labels. Hiding the panel removes both labels
    ''' from view together.
    ''' </summary>
    Friend WithEvents PN起動時 As System.Windows.Forms.Panel
    Friend WithEvents L初期ボタンボタン押せ As System.Windows.Forms.Label
    Friend WithEvents L初期警告上 As System.Windows.Forms.Label
    Friend WithEvents TSD説明書 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripMenuItem39 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem41 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator100 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem40 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator98 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 設定ファイル選択モードToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A second UI-thread timer. Its interval and enabled state are separate from Timer1, so the
    ''' two can run at different rates.
    ''' </summary>
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents 通知バー2 As System.Windows.Forms.ToolStrip
    ''' <summary>
    ''' ToolStripProgressBar.Value must stay between Minimum and Maximum, and a value outside that
    ''' range throws ArgumentOutOfRangeException. Progress computed from a count and denominator
    ''' should be clamped before it is assigned.
    ''' </summary>
    Friend WithEvents 通知バーのバー２ As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents 通知バーのラベル２ As System.Windows.Forms.ToolStripLabel
    ''' <summary>
    ''' A third notification strip holding only a label. Its text can be changed without affecting
    ''' the progress strip above.
    ''' </summary>
    Friend WithEvents 通知バー3 As System.Windows.Forms.ToolStrip
    Friend WithEvents 通知バー3ボタン As System.Windows.Forms.ToolStripLabel
    Friend WithEvents サイズBTNのピッタリ小４ As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator81 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' This button sits on a strip as an ordinary ToolStripButton. It keeps an on or off look only
    ''' if its CheckOnClick or Checked property is used.
    ''' </summary>
    Friend WithEvents T自動回転 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator101 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ライセンスキーToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ライセンスキーToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 現在のフォルダパスToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 保存できないメッセージToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ｓｔｅｐ１購入方法ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ｓｔｅｐ２ライセンスキーの請求ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ｓｔｅｐ３ライセンスキーの入力ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator50 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripTextBox3 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents 発行ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A context menu strip whose items include two ToolStripTextBox fields, so text can be typed
    ''' inside the menu itself.
    ''' </summary>
    Friend WithEvents CMSライセンス As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripTextBox1 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripTextBox2 As System.Windows.Forms.ToolStripTextBox

End Class
