Imports System.Linq
Imports System.Drawing
Imports System.Reflection
Imports System.Windows.Forms
Imports PictExplorer

''' <summary>
''' メイン画面（FmMain）の起動、フォルダ表示、戻る・進む・上へ・アドレス、ツリー、クイック仕分けボタン。
''' 起動ダイアログを出さないよう、自分のアプリフォルダ（FILE あり＝初回でない）と 確認19/31 を用意して開く。
''' </summary>
<Collection("写真帳画面")>
Public Class メイン画面Tests
    Implements IDisposable

    ''' <summary>
    ''' A per-instance temp root with a GUID suffix; Dispose removes it recursively.
    ''' </summary>
    Private ReadOnly 一時 As String = Path.Combine(Path.GetTempPath(), "メイン画面Tests_" & Guid.NewGuid().ToString("N"))
    Private ReadOnly ホーム As String = Path.Combine(一時, "ホーム")
    ''' <summary>
    ''' 現場 sits inside ホーム, so opening ホーム shows exactly one folder tile.
    ''' </summary>
    Private ReadOnly 現場 As String = Path.Combine(一時, "ホーム", "現場")
    Private ReadOnly 元のアプリフォルダ As String = モジュ_マイドキュ内アプリフォルダ
    Private 画面 As FmMain

    ''' <summary>
    ''' Every test starts with three photos in 現場 and the app folder redirected, with a FILE
    ''' subfolder so the form starts as a repeat run.
    ''' </summary>
    Public Sub New()
        共有のFILEフォルダを用意する()
        モジュ_マイドキュ内アプリフォルダ = Path.Combine(一時, "アプリ")
        Directory.CreateDirectory(Path.Combine(モジュ_マイドキュ内アプリフォルダ, "FILE"))
        設定.Default.確認19 = True
        設定.Default.確認31 = True
        設定.Default.設定ファイルを生成しない = False
        写真を作る(現場, "a.jpg", "b.jpg", "c.jpg")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If IsNothing(画面) = False Then 画面.Close()
        モジュ_マイドキュ内アプリフォルダ = 元のアプリフォルダ
        Directory.Delete(一時, True)
    End Sub

    ''' <summary>
    ''' dir現在 is set before the form is built, so the form opens ホーム at start.
    ''' </summary>
    Private Function メイン画面を開く() As FmMain
        設定.Default.dir現在 = ホーム
        画面 = New FmMain
        Program.メイン画面 = 画面
        画面.Show()
        Application.DoEvents()
        Return 画面
    End Function

    ''' <summary>
    ''' Tile names in control order, which the assertions treat as display order.
    ''' </summary>
    Private Function タイルの名前(引画面 As FmMain) As List(Of String)
        Return 引画面.Pn1.Controls.OfType(Of MiniPict).Select(Function(t) t.F名).ToList()
    End Function

    ''' <summary>
    ''' Looks up a non-public instance method by name on the runtime type, invokes it and pumps
    ''' messages; used to raise protected handlers such as OnKeyDown and OnClick.
    ''' </summary>
    Private Shared Sub 呼ぶ(対象 As Object, 名前 As String, ParamArray 引数() As Object)
        対象.GetType().GetMethod(名前, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(対象, 引数)
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub 起動すると前回のフォルダを開きサブフォルダがタイルになる()
        Dim 開いた As FmMain = メイン画面を開く()

        Assert.Equal(ホーム, 設定.Default.dir現在)
        ' ホーム holds no files, only 現場, so the single tile is a folder tile and JPGです is False.
        Assert.Equal({"現場"}, タイルの名前(開いた))
        Assert.False(開いた.Pn1.Controls.OfType(Of MiniPict).Single().JPGです)
        Assert.True(開いた.EV1.Nodes.Count > 0)
    End Sub

    <Fact>
    Public Sub 保存された違うキーでは無料版で始まり状態バーにそう出る()
        ' A saved key file whose key the test expects to be rejected, leaving the free edition
        ' active.
        File.WriteAllText(標準.パス取得マイドキュ内ライセンスキーファイル(), "KEY=11111111-22222222-33333333-44444444-55555555-66666666")
        Dim 開いた As FmMain = メイン画面を開く()

        Assert.Equal(0, モジュール宣言用.モジュール宣言用_LcVer)
        Assert.Equal("Free Edition", 開いた.TB無料か製品か.Text)
        Assert.Equal("未登録", 開いた.ライセンスBOX.Text)
    End Sub

    <Fact>
    Public Sub 設定を初期化しても表示中のフォルダを表示できる()
        Dim 開いた As FmMain = メイン画面を開く()
        開いた.PictLoad(現場)
        ' Answers any confirmation raised by the reset or the refresh.
        Using New ダイアログに答える()
            開いた.コマンド設定初期化()
            開いた.最新の情報に更新()
        End Using
        ' After the reset and refresh, the view still points at 現場 and reloads the photos in name
        ' order.
        Assert.Equal(現場, 設定.Default.dir現在)
        Assert.Equal({"a.jpg", "b.jpg", "c.jpg"}, タイルの名前(開いた))
    End Sub

    <Fact>
    Public Sub PictLoadは写真を保存された順にタイルにする()
        ' Stores the order c, a, b before the form opens, so PictLoad has to follow the saved
        ' order rather than name order.
        Dim 順 As New フォルダ順配列クラス
        順.読込(現場, True)
        順.写真順配列 = {"c.jpg", "a.jpg", "b.jpg"}.Select(Function(n) New カタログ保存要素型 With {.ファイル名 = n}).ToList()
        順.保存()
        Dim 開いた As FmMain = メイン画面を開く()

        開いた.PictLoad(現場)

        Assert.Equal(現場, 設定.Default.dir現在)
        Assert.Equal({"c.jpg", "a.jpg", "b.jpg"}, タイルの名前(開いた))
        Assert.All(開いた.Pn1.Controls.OfType(Of MiniPict), Sub(t) Assert.True(t.JPGです))
        Assert.Equal(Path.Combine(現場, "c.jpg"), 開いた.Pn1.Controls.OfType(Of MiniPict).First().Fパス)
    End Sub

    <Fact>
    Public Sub 戻る進む上へとアドレスバーで移る()
        Dim 開いた As FmMain = メイン画面を開く()
        開いた.PictLoad(現場)

        開いた.TSB2元に戻す.PerformClick()
        Assert.Equal(ホーム, 設定.Default.dir現在)
        Assert.True(開いた.TSB3やり直し.Enabled)

        開いた.TSB3やり直し.PerformClick()
        Assert.Equal(現場, 設定.Default.dir現在)

        開いた.TSB4フォルダ上へ.PerformClick()
        Assert.Equal(ホーム, 設定.Default.dir現在)

        開いた.アドレスバー.Text = 現場
        呼ぶ(開いた.アドレスバー, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        Assert.Equal(現場, 設定.Default.dir現在)
        Assert.Equal({"a.jpg", "b.jpg", "c.jpg"}, タイルの名前(開いた))

        ' 戻るで戻った先からは、戻る前のフォルダに戻れる
        開いた.TSB2元に戻す.PerformClick()
        Assert.Equal(ホーム, 設定.Default.dir現在)
    End Sub

    <Fact>
    Public Sub ツリーの最近使ったフォルダをクリックするとそのフォルダを開く()
        Dim 開いた As FmMain = メイン画面を開く()
        開いた.PictLoad(現場)
        開いた.TV更新()
        ' Single fails the test if the recent-folders node is missing or appears twice.
        Dim 最近 As TreeNode = 開いた.EV1.Nodes.Cast(Of TreeNode).Single(Function(n) n.Text = "最近使ったフォルダ")
        最近.Expand()
        ' Recent entries are told apart by their tooltip, which holds the full path.
        Dim ホームのノード As TreeNode = 最近.Nodes.Cast(Of TreeNode).Single(Function(n) n.ToolTipText = ホーム)
        ホームのノード.EnsureVisible()
        Application.DoEvents()

        Dim 位置 As Rectangle = ホームのノード.Bounds
        呼ぶ(開いた.EV1, "OnClick", New MouseEventArgs(MouseButtons.Left, 1, 位置.X + 2, 位置.Y + 2, 0))

        Assert.Equal(ホーム, 設定.Default.dir現在)
        Assert.Equal({"現場"}, タイルの名前(開いた))
    End Sub

    <Fact>
    Public Sub クイックフォルダに足したフォルダはボタンになり固定が先に並ぶ()
        ' The test replaces a shared setting, so the list is restored in Finally even when an
        ' assertion fails.
        Dim 元のリスト = 設定.Default.クイックフォルダリスト
        Try
            設定.Default.クイックフォルダリスト = New List(Of クイックフォルダノード)
            Dim バー As New クイックフォルダコード
            バー.クイックノード複数追加して更新(New List(Of String) From {ホーム}, False)
            バー.クイックノード複数追加して更新(New List(Of String) From {現場}, True)

            Dim ボタン = バー.ストリップ.Items.OfType(Of ToolStripButton).Select(Function(b) b.Text).ToList()
            Assert.Equal({"現場", "ホーム"}, ボタン)
            Assert.True(設定.Default.クイックフォルダリスト.Single(Function(n) n.パス = 現場).固定)
        Finally
            設定.Default.クイックフォルダリスト = 元のリスト
        End Try
    End Sub

    <Fact>
    Public Sub タイルを写真に落とすと並べ替えフォルダに落とすと移る()
        写真を作る(Path.Combine(現場, "中"), "x.jpg")
        Dim 開いた As FmMain = メイン画面を開く()
        開いた.PictLoad(現場)
        Dim タイル = Function(名前 As String) 開いた.Pn1.Controls.OfType(Of MiniPict).Single(Function(t) t.F名 = 名前)
        ' Sets the private tile-drag flag, then calls the drop handler with the target tile as
        ' sender and the dragged photo's path as data.
        Dim 落とす = Sub(先 As String, 運ぶ As String)
                      開いた.GetType().GetField("並べ替え用フラグ_タイルドラッグ中", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(開いた, True)
                      Dim データ As New DataObject(DataFormats.FileDrop, {Path.Combine(現場, 運ぶ)})
                      呼ぶ(開いた, "タイルドラッグドロップ", タイル(先), New DragEventArgs(データ, 0, 0, 0, DragDropEffects.All, DragDropEffects.Move))
                  End Sub

        落とす("a.jpg", "c.jpg")
        ' Dropping c.jpg on a.jpg places c before a; the folder tile 中 stays first.
        Assert.Equal({"中", "c.jpg", "a.jpg", "b.jpg"}, タイルの名前(開いた))
        Dim 順 As New フォルダ順配列クラス
        順.読込(現場, True)
        ' The new order is also written to the folder's saved order.
        Assert.Equal({"c.jpg", "a.jpg", "b.jpg"}, 順.写真順配列.Select(Function(e) e.ファイル名))

        落とす("中", "b.jpg")
        ' Dropping on a folder tile moves the file into that folder and removes its tile from the
        ' view.
        Assert.True(File.Exists(Path.Combine(現場, "中", "b.jpg")))
        Assert.Equal({"中", "c.jpg", "a.jpg"}, タイルの名前(開いた))
    End Sub
End Class
