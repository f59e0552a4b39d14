''' <summary>
''' プログラム全体で使う変数（グローバル）
''' </summary>
Module モジュール宣言用
    'Program.Main で入れる
    Friend str_システムバージョン As String = ""
    Friend str_データファイルのVer As String = ""
    Friend str起動ファイル更新日時 As String = ""

    'ライセンス　2 になるのは DsoModel.LcCh の結果だけ
    Friend モジュール宣言用_LcVer As Integer = 0
    '長い処理の中止ボタンで True にする
    Friend モジュール宣言用_処理中断 As Boolean = False

    '1 は無料版のソフト（起動時何するダイアログ２の表示）
    Friend モジュ_起動ソフト名フラグ As Integer = 1
    ''' <summary>
    ''' Seven flags, one for each area from 取込 to データ. All of them are False when the module starts.
    ''' </summary>
    Friend モジュ今日PDF表示した_１取込 As Boolean = False
    Friend モジュ今日PDF表示した_２写真帳 As Boolean = False
    Friend モジュ今日PDF表示した_３仕分け As Boolean = False
    Friend モジュ今日PDF表示した_４文字 As Boolean = False
    Friend モジュ今日PDF表示した_５画像 As Boolean = False
    Friend モジュ今日PDF表示した_６出力 As Boolean = False
    Friend モジュ今日PDF表示した_７データ As Boolean = False

    '文字欄のコピー貼付け
    Friend モジュ_コピペ文字列タイトル As String = ""
    Friend モジュ_コピペ文字列コメント As String = ""
    Friend モジュ_コピペ追記する As Boolean = False

    '戻る進む
    Friend モジュ_戻るアドレス3 As String = ""
    Friend モジュ_戻るアドレス4 As String = ""

    Friend モジュ_重複実行チェック用時間文字列 As String = ""
    Friend モジュ_設定ファイルを生成しない本日警告しました As Boolean = False
    Friend モジュ_フォルダがない_初回起動です As Boolean = False

    '起動時のスプラッシュ
    Friend SpSc As スプラッシュフォーム
    ''' <summary>
    ''' A single FileSystemObject is shared by the whole program. It is created when the module is
    ''' first initialized.
    ''' </summary>
    Friend モジュFSOくん As New Scripting.FileSystemObject

    '特殊フォルダ
    Friend モジュ_デスクトップパス As String = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
    ''' <summary>
    ''' These paths are read once, when the module initializes, and are not refreshed afterwards.
    ''' </summary>
    Friend モジュ_マイピクチャパス As String = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
    Friend モジュ_マイドキュメントパス As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
    ''' <summary>
    ''' Downloads is not read as a special folder. It is built by appending "Downloads" to the
    ''' profile path.
    ''' </summary>
    Friend モジュ_ダウンロードパス As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "Downloads")
    ''' <summary>
    ''' This is the root of the profile's drive; for example, a profile at C:\Users\a gives C:\.
    ''' </summary>
    Friend モジュ_システムドライブ As String = IO.Path.GetPathRoot(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile))
    ''' <summary>
    ''' This field is filled by a function call during module initialization, after the fields above
    ''' it in declaration order.
    ''' </summary>
    Friend モジュ_マイドキュ内アプリフォルダ As String = パス取得マイドキュ内アプリフォルダ宣言()
End Module
