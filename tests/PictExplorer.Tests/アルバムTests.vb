Imports System.Linq
Imports System.Drawing
Imports System.Reflection
Imports System.Windows.Forms
Imports PictExplorer

''' <summary>
''' 仕分けの補助（お気に入り、クイック仕分け、アルバムと本棚）と、フォルダ画面から開く写真帳。
''' 設定と画面を使うので、他のテストと並行させない。
''' </summary>
<Collection("写真帳画面")>
Public Class アルバムTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own temp root, made unique by a GUID without dashes, so nothing
    ''' one test writes is seen by another; Dispose removes the whole tree.
    ''' </summary>
    Private ReadOnly 一時 As String = Path.Combine(Path.GetTempPath(), "アルバムTests_" & Guid.NewGuid().ToString("N"))
    Private ReadOnly フォルダ As String = Path.Combine(一時, "作業")
    ''' <summary>
    ''' These snapshots are taken by the field initializers, which run before the constructor body
    ''' redirects the app folder and changes settings, so Dispose has the earlier values to put
    ''' back.
    ''' </summary>
    Private ReadOnly 元のアプリフォルダ As String = モジュ_マイドキュ内アプリフォルダ
    Private ReadOnly 元のdir現在 As String = 設定.Default.dir現在
    Private ReadOnly 元のお気に入り As List(Of フォルダ要素型) = 設定.Default.お気に入りツリー
    Private ReadOnly 元の本棚 As List(Of String) = 設定.Default.新アルバムパスツリー
    Private ReadOnly 元のクイック As List(Of クイックフォルダノード) = 設定.Default.クイックフォルダリスト
    Private ReadOnly 画面 As FmMain

    ''' <summary>
    ''' 起動ダイアログを出さないよう、自分のアプリフォルダ（FILE あり）と 確認19/31 を用意してメイン画面を開く
    ''' </summary>
    Public Sub New()
        共有のFILEフォルダを用意する()
        ' Created before dir現在 is pointed at it, so the main form opens on a folder that exists.
        Directory.CreateDirectory(フォルダ)
        モジュ_マイドキュ内アプリフォルダ = Path.Combine(一時, "アプリ")
        Directory.CreateDirectory(Path.Combine(モジュ_マイドキュ内アプリフォルダ, "FILE"))
        設定.Default.確認19 = True
        設定.Default.確認31 = True
        設定.Default.設定ファイルを生成しない = False
        設定.Default.確認7 = True
        設定.Default.確認8 = True
        設定.Default.確認11 = True
        設定.Default.確認12 = True
        設定.Default.確認14 = True
        設定.Default.確認30 = True
        設定.Default.dir現在 = フォルダ
        画面 = New FmMain
        Program.メイン画面 = 画面
        画面.Show()
        ' Lets the messages queued by Show run, so the form has finished loading before any test
        ' touches it.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Reverses the constructor: the saved settings and the app folder path are put back and the
    ''' form is closed. Last, the temp root is deleted recursively, taking the redirected app folder
    ''' and every photo the tests made with it.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        設定.Default.dir現在 = 元のdir現在
        設定.Default.お気に入りツリー = 元のお気に入り
        設定.Default.新アルバムパスツリー = 元の本棚
        設定.Default.クイックフォルダリスト = 元のクイック
        画面.Close()
        モジュ_マイドキュ内アプリフォルダ = 元のアプリフォルダ
        Directory.Delete(一時, True)
    End Sub

    ''' <summary>
    ''' フォルダ画面に写真のタイルを並べたことにする（並べるのは PictLoad の仕事）
    ''' </summary>
    Private Function タイルを並べる(パスズ As List(Of String)) As タイルズ
        ' Photo tiles get Setファイル(..., True), while the right-click helper below builds its folder
        ' tile with False.
        Dim 一覧 As New タイルズ
        For Each パス As String In パスズ
            Dim タイル As New MiniPict
            タイル.Setファイル(パス, True)
            一覧.Add(タイル)
        Next
        モジュ_重複実行チェック用時間文字列 = "1"
        一覧.写真の情報を更新("1")
        ' Commands that act on the main tile list read this private field, so the list is planted
        ' by reflection. If the field name stops matching, GetField returns Nothing and SetValue
        ' throws NullReferenceException.
        GetType(FmMain).GetField("プラ_メインタイルズ", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(画面, 一覧)
        Return 一覧
    End Function

    ''' <summary>
    ''' フォルダのタイルを右クリックしたことにする
    ''' </summary>
    Private Sub 右クリックしたことにする(引フォルダ As String)
        Dim タイル As New MiniPict
        タイル.Setファイル(引フォルダ, False)
        ' These two private fields hold what a real right-click leaves behind: the tile the menu
        ' was opened from, and a flag saying the menu came from a tile. Context-menu commands
        ' clicked afterwards act on this folder.
        GetType(FmMain).GetField("プラ_CMS呼び出しタイル", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(画面, タイル)
        GetType(FmMain).GetField("プラ_CMSフォルダがミニピクトから呼び出されました", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(画面, True)
    End Sub

    ''' <summary>
    ''' 操作で開いた写真帳（モーダル）の写真の名前を取って閉じる。ほかに開いた画面も閉じる
    ''' </summary>
    Private Function 開いた写真帳の写真(操作 As Action) As List(Of String)
        Dim 写真 As List(Of String) = Nothing
        ' The operation opens a modal window and does not return until that window closes. A
        ' Windows Forms timer keeps ticking inside the modal message loop, so the tick reads the
        ' window's photo names and closes it, letting 操作() return. If no AForm opens, 写真 stays
        ' Nothing and the caller's assertion fails.
        Using 時計 As New Timer With {.Interval = 200}
            AddHandler 時計.Tick, Sub()
                                      ' ToList copies the open forms first, because Close removes
                                      ' them from Application.OpenForms while the loop runs.
                                      For Each 開いている As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot 画面).ToList()
                                          ' Splitting on both kinds of slash and taking the last
                                          ' part reduces either form of path to the bare name; for
                                          ' example "C:\a\b/1.jpg" gives "1.jpg".
                                          If TypeOf 開いている Is AForm Then
                                              写真 = CType(開いている, AForm).写真のフルパスリスト().Select(Function(p) p.Split("/"c, "\"c).Last()).ToList()
                                          End If
                                          開いている.Close()
                                      Next
                                  End Sub
            時計.Start()
            操作()
        End Using
        Return 写真
    End Function

    <Fact>
    Public Sub お気に入りに追加したフォルダは一覧に入り除外で消える()
        設定.Default.dir現在 = フォルダ
        画面.BTN左ツールお気に.PerformClick()
        画面.BTN左ツールお気に.PerformClick()
        ' The button was clicked twice, yet exactly one entry may exist for フォルダ, so adding a
        ' folder that is already listed must not duplicate it. The entry is last and named after
        ' the leaf, here "作業".
        Assert.Equal(1, 設定.Default.お気に入りツリー.Where(Function(要素) 要素.フォルダパス = フォルダ).Count())
        Assert.Equal(New DirectoryInfo(フォルダ).Name, 設定.Default.お気に入りツリー.Last().オリジナル名)

        右クリックしたことにする(フォルダ)
        画面.CMSお気に_除外.PerformClick()
        ' 除外 acts on the folder set by 右クリックしたことにする just above.
        Assert.DoesNotContain(設定.Default.お気に入りツリー, Function(要素) 要素.フォルダパス = フォルダ)
    End Sub

    <Fact>
    Public Sub クイック仕分けボタンの右クリックで選択中の写真がそのフォルダに移る()
        Dim 元 As String = Path.Combine(フォルダ, "元")
        Dim 先 As String = Path.Combine(フォルダ, "先")
        Directory.CreateDirectory(先)
        ' Tiles 0 and 2 are selected, so a.jpg and c.jpg should move and b.jpg should stay behind.
        Dim 一覧 = タイルを並べる(写真を作る(元, "a.jpg", "b.jpg", "c.jpg"))
        一覧(0).タイル選択()
        一覧(2).タイル選択()
        設定.Default.dir現在 = 元
        設定.Default.クイックフォルダリスト = New List(Of クイックフォルダノード) From {New クイックフォルダノード With {.パス = 先, .読み名 = "先"}}

        Dim 仕分け As New クイックフォルダ
        仕分け.Show()
        ' One node in the list must give exactly one button; Single fails on any other count.
        Dim ボタン As Button = 仕分け.ボタンパネル.Controls.OfType(Of Button)().Single()
        Assert.Equal("先", ボタン.Text)
        ' OnMouseUp is protected, so it is invoked by reflection with a right-button event; per
        ' the test, that release moves the selection into 先.
        GetType(Control).GetMethod("OnMouseUp", BindingFlags.NonPublic Or BindingFlags.Instance).
            Invoke(ボタン, {New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0)})
        仕分け.Close()

        ' GetFiles order is not fixed, so the names are sorted before comparing.
        Assert.Equal({"a.jpg", "c.jpg"}, Directory.GetFiles(先).Select(Function(p) Path.GetFileName(p)).OrderBy(Function(n) n))
        ' The *.jpg pattern keeps any other files in 元 out of the check.
        Assert.Equal({"b.jpg"}, Directory.GetFiles(元, "*.jpg").Select(Function(p) Path.GetFileName(p)))
    End Sub

    <Fact>
    Public Sub クイックボタンの全部リセットでも固定タイプは残る()
        ' The reset command works through this private field, so a fresh instance is planted there
        ' first.
        GetType(FmMain).GetField("プラ_仕分けストリップ", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(画面, New クイックフォルダコード)
        Dim 普通 As String = Path.Combine(フォルダ, "普通")
        設定.Default.クイックフォルダリスト = New List(Of クイックフォルダノード) From {
            New クイックフォルダノード With {.パス = フォルダ, .読み名 = "固定", .固定 = True},
            New クイックフォルダノード With {.パス = 普通, .読み名 = "普通"}}

        画面.CMSアル_クイック登録BTN2.PerformClick()

        ' After the reset the fixed node's path survives, the plain node is gone, and the user's
        ' Pictures folder has been added.
        Dim パスズ = 設定.Default.クイックフォルダリスト.Select(Function(ノード) ノード.パス).ToList()
        Assert.Contains(フォルダ, パスズ)
        Assert.DoesNotContain(普通, パスズ)
        Assert.Contains(Environment.GetFolderPath(Environment.SpecialFolder.MyPictures), パスズ)
    End Sub

    <Fact>
    Public Sub アルバムツリーの新規フォルダは右クリックしたノードのフォルダにできる()
        設定.Default.新アルバムパスツリー = New List(Of String) From {フォルダ}
        画面.EV1.アルバムツリー表示()
        ' Stands in for the node a right-click would have chosen: the first node after the tree
        ' was rebuilt from the one-path list.
        GetType(FmMain).GetField("プラ_CMS呼び出しノード", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(画面, 画面.EV1.Nodes(0))
        ' Any prompt the command opens is confirmed with its default, so the folder gets the
        ' default name that is checked below.
        Using New ダイアログに答える()
            画面.CMSアル_新規フォルダBTN.PerformClick()
        End Using
        Assert.True(Directory.Exists(Path.Combine(フォルダ, "新しいフォルダ")))
    End Sub

    <Fact>
    Public Sub 新しいアルバムは本棚に並びアルバム画面で開ける()
        ' The album holds one registered parent folder, 01着工前, with two photos; 保存 writes it so
        ' the bookshelf can read it back.
        Dim アルバムフォルダ As String = Path.Combine(フォルダ, "工事A")
        Dim 写真帳フォルダ As String = Path.Combine(アルバムフォルダ, "01着工前")
        写真を作る(写真帳フォルダ, "1.jpg", "2.jpg")
        Dim アルバム As New アルバム型
        アルバム.読込(アルバムフォルダ)
        アルバム.パブ_親フォルダフルパスリスト.Add(写真帳フォルダ)
        アルバム.保存()

        設定.Default.dir現在 = アルバムフォルダ
        画面.BTN左ツール新規アルバム.PerformClick()
        ' The new-album button adds dir現在 to the bookshelf list.
        Assert.Contains(アルバムフォルダ, 設定.Default.新アルバムパスツリー)

        Dim 本棚 As New 本棚フォーム(New ImageList)
        本棚.Show()
        Application.DoEvents()
        ' Exactly one book must match the album path; 枚数 2 comes from the two photos in 01着工前.
        Dim 本 As 本棚の本クラス = 本棚.本棚パネル.Controls.OfType(Of 本棚の本クラス)().Single(Function(b) b.Fパス = アルバムフォルダ)
        Assert.Equal("工事A", 本.F名)
        Assert.Equal(2, 本.枚数)

        Dim アルバム画面 As アルバム編集フォーム = 本棚.アルバム画面を作る(本.Fパス)
        アルバム画面.Show()
        Application.DoEvents()
        Assert.Equal("工事A", アルバム画面.Text)
        ' SubItems(3) may end with a separator, so both kinds are trimmed before comparing with
        ' the registered folder.
        Assert.Equal(写真帳フォルダ, アルバム画面.LV1.Items(0).SubItems(3).Text.TrimEnd("\"c, "/"c))
        アルバム画面.Close()
        本棚.Close()

        右クリックしたことにする(アルバムフォルダ)
        画面.CMSキング_本棚から除外.PerformClick()
        ' Uses the right-click state just set, so the album folder is dropped from the bookshelf
        ' list again.
        Assert.DoesNotContain(アルバムフォルダ, 設定.Default.新アルバムパスツリー)
    End Sub

    <Fact>
    Public Sub 写真帳の項目はそれぞれの写真で写真帳を開く()
        Dim パスズ = 写真を作る(フォルダ, "緑.jpg", "赤.jpg", "無.jpg")
        ' 緑.jpg gets yohi 1, 赤.jpg gets yohi 2 and 無.jpg gets no mark. Only 無.jpg is then
        ' selected, and 下.jpg sits in a subfolder.
        For i = 0 To 1
            Dim 情報 As New ファイルプロパティクラス(パスズ(i))
            情報.yohi = i + 1
            情報.メモ保存("")
        Next
        写真を作る(Path.Combine(フォルダ, "下"), "下.jpg")
        Dim 一覧 = タイルを並べる(パスズ)
        一覧(2).タイル選択()
        設定.Default.dir現在 = フォルダ

        ' The first command gives all three in tile order. The selection, green and red commands
        ' each give one photo: 無, 緑 and 赤.
        Assert.Equal({"緑.jpg", "赤.jpg", "無.jpg"}, 開いた写真帳の写真(Sub() 画面.T全部写真帳.PerformClick()))
        Assert.Equal({"無.jpg"}, 開いた写真帳の写真(Sub() 画面.ToolStripMenuItem29.PerformClick()))
        Assert.Equal({"緑.jpg"}, 開いた写真帳の写真(Sub() 画面.ToolStripMenuItem30.PerformClick()))
        Assert.Equal({"赤.jpg"}, 開いた写真帳の写真(Sub() 画面.赤色チェックのファイルを写真帳形式で表示ToolStripMenuItem.PerformClick()))

        ' サブフォルダを含むのはアルバムのフォルダだけ
        右クリックしたことにする(フォルダ)
        ' Order is not checked here, so both sides are sorted; while フォルダ is not an album, 下.jpg
        ' is left out.
        Assert.Equal({"無.jpg", "緑.jpg", "赤.jpg"}.OrderBy(Function(n) n), 開いた写真帳の写真(Sub() 画面.CMSフォルダ_写真帳サブ含まず.PerformClick()).OrderBy(Function(n) n))
        設定.Default.新アルバムパスツリー = New List(Of String) From {フォルダ}
        ' Once フォルダ is in the album list, the subfolder-including command also takes 下.jpg.
        Assert.Equal({"無.jpg", "緑.jpg", "赤.jpg", "下.jpg"}.OrderBy(Function(n) n), 開いた写真帳の写真(Sub() 画面.CMSフォルダ_写真帳サブ含む.PerformClick()).OrderBy(Function(n) n))
        ' アルバムの中のフォルダからも
        右クリックしたことにする(Path.Combine(フォルダ, "下"))
        ' Right-clicking 下, a folder inside the album, gives just its own photo.
        Assert.Equal({"下.jpg"}, 開いた写真帳の写真(Sub() 画面.CMSフォルダ_写真帳サブ含む.PerformClick()))
        設定.Default.新アルバムパスツリー.Remove(フォルダ)
    End Sub

    <Fact>
    Public Sub フォルダの設定と並び順はアルバムとフォルダに保存される()
        ' 02 is made before 01, so the later order check shows sorting by name rather than by
        ' creation.
        Dim 写真帳フォルダ As String = Path.Combine(フォルダ, "02")
        Directory.CreateDirectory(写真帳フォルダ)
        Directory.CreateDirectory(Path.Combine(フォルダ, "01"))
        Dim アルバム As New アルバム型
        アルバム.読込(フォルダ)

        ' The dialog edits folder 02 against the album loaded from フォルダ.
        Dim ダイアログ As New フォルダ属性ダイアログクラス(写真帳フォルダ, アルバム)
        ダイアログ.Show()
        ' Starts checked; after both clicks below it must be cleared.
        Assert.True(ダイアログ.Ch無視フォルダ.Checked)
        ' AutoCheck がオフなのでクリックの処理で切り替わる
        For Each 目印 As CheckBox In {ダイアログ.Ch印刷ルート, ダイアログ.Chフラグ}
            GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(目印, {EventArgs.Empty})
        Next
        Assert.False(ダイアログ.Ch無視フォルダ.Checked)
        ダイアログ.Tメモ.Text = "足場"
        ダイアログ.Button1.PerformClick()

        ' After Button1, a fresh read shows 02 registered as the album's parent folder. Its own
        ' order file holds the flag and the memo, with 強制二枚表示 still off.
        Dim 読む As New アルバム型
        読む.読込(フォルダ)
        Assert.Equal({写真帳フォルダ}, 読む.パブ_親フォルダフルパスリスト)
        Dim 順 As New フォルダ順配列クラス
        順.読込(写真帳フォルダ, False)
        Assert.True(順.フラグオンです)
        Assert.False(順.強制二枚表示します)
        Assert.Equal("足場", 順.コメントメモ)

        Dim 並べ替え As New フォルダ並べ替えダイアログ(フォルダ)
        並べ替え.Show()
        ' The list starts as "01", "02" by name. Moving index 1 up and pressing OK saves 02 first
        ' in フォルダ's order file.
        Assert.Equal({"01", "02"}, 並べ替え.LBフォルダ.Items.Cast(Of String)())
        並べ替え.LBフォルダ.SelectedIndex = 1
        並べ替え.上へボタン.PerformClick()
        並べ替え.OK_Button.PerformClick()
        順.読込(フォルダ, False)
        Assert.Equal({"02", "01"}, 順.フォルダ名順)
    End Sub
End Class
