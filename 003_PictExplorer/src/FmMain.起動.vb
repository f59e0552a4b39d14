''' <summary>
''' メイン画面の起動と終了
''' </summary>
Partial Public Class FmMain

    ''' <summary>
    ''' 起動時何するダイアログ２で本棚（選択番号 2、右の絵）を選んだとき。画面が出てから本棚モードを開く
    ''' </summary>
    Private プラ_本棚モードで始める As Boolean

    Public Sub New()
        InitializeComponent()

        '長い処理の進み具合とキャンセルに使うロック（フォームのある間は同じもの）
        変数のロックに必要なダミーオブジェクト = New Object
        変数のロックに必要なダミーオブジェクト結果 = New Object
        変数のロックに必要なダミーオブジェクトキャンセル = New Object
        変数のロックに必要なダミーオブジェクト時間 = New Object

        プラ_戻るフォルダリスト = New ArrayList
        プラ_次のフォルダ = ""
        サム基準サイズ0 = サム基準サイズ3
    End Sub

    ''' <summary>
    ''' 起動の順：スプラッシュ、必要ファイルの確認（初回・アップグレード）、初回のチェック、
    ''' 起動時何するダイアログ（確認19）、起動時何するダイアログ２（確認31）、表示モード、前回のフォルダ
    ''' </summary>
    Private Sub FmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The splash stays up while files are checked, the key is read and the quick strip is
        ' built, and it is closed before any startup dialog can open.
        SpSc = New スプラッシュフォーム
        SpSc.Show()
        SpSc.セットメッセージ("必要なファイルを確認しています")
        必要ファイルの有無確認()
        初回実行設定.Default.起動回数 += 1

        '登録したライセンスキー（版を決めるのは DsoModel.LcCh だけ。通らなければ無料版のまま）
        Dim キーファイル As String = パス取得マイドキュ内ライセンスキーファイル()
        ' The key file is optional; a version of 0 or less leaves the module version unchanged, so
        ' the app stays unregistered.
        If IO.File.Exists(キーファイル) Then
            Dim 版 As Integer = ライセンスキー入力フォーム.キーの版(IO.File.ReadAllText(キーファイル))
            If 版 > 0 Then モジュール宣言用_LcVer = 版
        End If
        ライセンス表示更新()

        '起動時の案内：データ保存オフの警告、初回はツリーから開く案内
        L初期警告上.Visible = 設定.Default.設定ファイルを生成しない
        ' The start panel shows when data saving is off or on first run, while the top warning
        ' depends only on saving.
        PN起動時.Visible = 設定.Default.設定ファイルを生成しない Or モジュ_フォルダがない_初回起動です

        'クイック仕分けボタン
        プラ_仕分けストリップ = New クイックフォルダコード
        ' The strip's move and copy events are routed to the form's handlers before the strip is
        ' added to the main container.
        AddHandler プラ_仕分けストリップ.移動が押された, AddressOf クイックで選択ファイル移動が押された
        AddHandler プラ_仕分けストリップ.コピーが押された, AddressOf クイックで選択ファイルコピーが押された
        Pnメインコンテナ.Controls.Add(プラ_仕分けストリップ.ストリップ)

        SpSc.Close()

        '初回起動
        If モジュ_フォルダがない_初回起動です Then
            ' On first run the check dialog comes first, then both copy folders are created and
            ' the app folder becomes the current folder.
            Using 初回 As New 初回起動時のチェックボック
                初回.ShowDialog()
            End Using
            '取込先はマイドキュメントのアプリフォルダの中に作り、そのフォルダから始める
            判定してフォルダがなければ作る(設定.Default.コピー先フォルダパス１)
            判定してフォルダがなければ作る(設定.Default.コピー先フォルダパス２)
            設定.Default.dir現在 = モジュ_マイドキュ内アプリフォルダ
        End If

        ' Each startup dialog appears only while its confirmation setting is False.
        If 設定.Default.確認19 = False Then
            Using 案内 As New 起動時何するダイアログ
                案内.ShowDialog()
            End Using
        End If

        If 設定.Default.確認31 = False Then
            ' Choosing 2 only sets a flag; bookshelf mode opens later in Shown, once the main
            ' screen is visible.
            Using 選択 As New 起動時何するダイアログ２
                選択.ShowDialog()
                プラ_本棚モードで始める = (選択.選択番号 = 2)
            End Using
        End If

        初回実行設定.Default.初回実行しました_VER2300導入時 = True
        初回実行設定.Default.判定PXP３起動したことあります = True

        表示モード反映()

        '前回のフォルダ（なくなっていればアプリフォルダ）
        If 判定_フォルダは存在します(設定.Default.dir現在) = False Then
            設定.Default.dir現在 = モジュ_マイドキュ内アプリフォルダ
        End If
        ' The tree and tiles load last, after the current folder has been checked and, if it is
        ' gone, replaced by the app folder.
        TV更新()
        PictLoad(設定.Default.dir現在)
    End Sub

    Private Sub FmMain_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The first-run explanation and the bookshelf button click wait until the form is shown.
        If モジュ_フォルダがない_初回起動です Then はじめての説明(28)
        If プラ_本棚モードで始める Then
            TSB本棚モード新.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Both settings stores are saved on close, including the launch count and the flags set during
    ''' Load.
    ''' </summary>
    Private Sub FmMain_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        設定.Default.Save()
        初回実行設定.Default.Save()
    End Sub

    ''' <summary>
    ''' 「この表示はクリックで消えます」
    ''' </summary>
    Private Sub L初期_Click(sender As Object, e As EventArgs) Handles L初期警告上.Click, L初期ボタンボタン押せ.Click
        ' Clicking either label hides the whole start panel.
        PN起動時.Visible = False
    End Sub

End Class
