Imports System.Linq
Imports System.Drawing
Imports System.Reflection
Imports System.Windows.Forms
Imports PictExplorer

''' <summary>
''' メイン画面のサムネイル：大きさ、目印での選択、パネルのキー操作。
''' 起動ダイアログを出さないよう、自分のアプリフォルダ（FILE あり）と 確認19/31 を用意して開く。
''' </summary>
<Collection("写真帳画面")>
Public Class サムネイル表示Tests
    Implements IDisposable

    ''' <summary>
    ''' Same per-instance temp root as the album tests, prefixed with this class name.
    ''' </summary>
    Private ReadOnly 一時 As String = Path.Combine(Path.GetTempPath(), "サムネイル表示Tests_" & Guid.NewGuid().ToString("N"))
    Private ReadOnly フォルダ As String = Path.Combine(一時, "現場")
    ''' <summary>
    ''' Only the app folder path is saved; Dispose puts it back before deleting the temp root.
    ''' </summary>
    Private ReadOnly 元のアプリフォルダ As String = モジュ_マイドキュ内アプリフォルダ
    Private ReadOnly 画面 As FmMain

    Public Sub New()
        共有のFILEフォルダを用意する()
        モジュ_マイドキュ内アプリフォルダ = Path.Combine(一時, "アプリ")
        Directory.CreateDirectory(Path.Combine(モジュ_マイドキュ内アプリフォルダ, "FILE"))
        設定.Default.確認19 = True
        設定.Default.確認31 = True
        設定.Default.確認3 = True
        設定.Default.設定ファイルを生成しない = False
        モジュール宣言用.モジュ_コピペ追記する = False

        Directory.CreateDirectory(フォルダ)
        設定.Default.dir現在 = フォルダ
        画面 = New FmMain
        Program.メイン画面 = 画面
        画面.Show()
        ' Runs the messages queued by Show, so loading finishes before a test starts.
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        画面.Close()
        モジュ_マイドキュ内アプリフォルダ = 元のアプリフォルダ
        Directory.Delete(一時, True)
    End Sub

    ''' <summary>
    ''' 写真を作り（目印は 0:なし 1:緑 2:赤）、フォルダを読み直す
    ''' </summary>
    Private Function 写真を置く(ParamArray 目印() As Integer) As List(Of String)
        ' The Select overload with an index names the files p0.jpg, p1.jpg and so on, so 写真を置く(1,
        ' 2, 0) makes p0 green, p1 red and p2 unmarked. PictLoad then rebuilds the tiles so they
        ' show the marks.
        Dim パスズ = 写真を作る(フォルダ, 目印.Select(Function(m, i) "p" & i & ".jpg").ToArray())
        For i = 0 To 目印.Length - 1
            Dim 情報 As New ファイルプロパティクラス(パスズ(i))
            情報.yohi = 目印(i)
            情報.メモ保存("")
        Next
        画面.PictLoad(フォルダ)
        Return パスズ
    End Function

    Private Function 写真のタイル() As List(Of MiniPict)
        ' Keeps photo tiles only; a folder tile such as 中 is excluded.
        Return 画面.Pn1.Controls.OfType(Of MiniPict).Where(Function(t) t.JPGです).ToList()
    End Function

    Private Function 選択中() As List(Of String)
        ' Sorted so the result compares with path lists regardless of control order; expected
        ' lists of p0, p1 and so on are already in that order.
        Return 画面.Pn1.Controls.OfType(Of MiniPict).Where(Function(t) t.枠.Checked).Select(Function(t) t.Fパス).OrderBy(Function(p) p).ToList()
    End Function

    ''' <summary>
    ''' Passing "" matches no tile, so it clears the whole selection.
    ''' </summary>
    Private Sub だけ選択(パス As String)
        For Each t In 画面.Pn1.Controls.OfType(Of MiniPict)
            If t.Fパス = パス Then t.タイル選択() Else t.タイル選択解除()
        Next
    End Sub

    ''' <summary>
    ''' OnKeyDown is protected and is invoked straight on Pn1 by reflection, so focus does not
    ''' matter; DoEvents then runs whatever the handler queued.
    ''' </summary>
    Private Sub キーを押す(キー As Keys)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).
            Invoke(画面.Pn1, {New KeyEventArgs(キー)})
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub 大きさボタンでその大きさのタイルになる()
        写真を置く(0, 0, 0)
        Dim ボタン = {画面.サイズBTN1, 画面.サイズBTN2, 画面.サイズBTN3, 画面.サイズBTN4, 画面.サイズBTN5, 画面.サイズBTN6}
        Dim 幅 = {80, 120, 180, 270, 400, 600}
        ' Each size button must give every photo tile a 4:3 size taken from this width table,
        ' using integer division: 80 gives 60, 270 gives 202, 600 gives 450.
        For i = 0 To 5
            ボタン(i).PerformClick()
            Dim 大きさ As New Size(幅(i), 幅(i) * 3 \ 4)
            Assert.All(写真のタイル(), Sub(t) Assert.Equal(大きさ, t.LB1.Size))
        Next

        ' 画面２分割：一段にちょうど２枚
        画面.サイズBTNのピッタリ小２.PerformClick()
        ' With the two-split size, tiles 0 and 1 share a Top and tile 2 is lower, so exactly two
        ' fit on a row.
        Dim 上 = 写真のタイル().Select(Function(t) t.Top).ToList()
        Assert.Equal(上(0), 上(1))
        Assert.True(上(2) > 上(1))
    End Sub

    ''' <summary>
    ''' Clicks are delivered to the tile's LB1.
    ''' </summary>
    Private Sub クリック(タイル As MiniPict, ボタン As MouseButtons)
        GetType(Control).GetMethod("OnMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).
            Invoke(タイル.LB1, {New MouseEventArgs(ボタン, 1, 5, 5, 0)})
    End Sub

    <Fact>
    Public Sub 右クリックは選択を残し複数選択モードでは左クリックで選び足す()
        設定.Default.複数選択モード = False
        ' Outside multi-select mode, tile 0 is picked by a left click, and tile 1 is selected and
        ' then right-clicked; both must still be selected.
        Dim パスズ = 写真を置く(0, 0, 0)
        Dim タイル = 写真のタイル()
        クリック(タイル(0), MouseButtons.Left)
        タイル(1).タイル選択()
        クリック(タイル(1), MouseButtons.Right)
        Assert.Equal({パスズ(0), パスズ(1)}, 選択中())

        画面.設定ファイル選択モードToolStripMenuItem.PerformClick()
        Assert.True(画面.設定ファイル選択モードToolStripMenuItem.Checked)
        だけ選択("")
        クリック(タイル(0), MouseButtons.Left)
        クリック(タイル(2), MouseButtons.Left)
        Assert.Equal({パスズ(0), パスズ(2)}, 選択中())
        画面.設定ファイル選択モードToolStripMenuItem.PerformClick()
    End Sub

    <Fact>
    Public Sub 自動回転ボタンで設定が切り替わる()
        設定.Default.自動回転 = False
        画面.T自動回転.PerformClick()
        ' Each click flips both the setting and the button's check.
        Assert.True(設定.Default.自動回転)
        Assert.True(画面.T自動回転.Checked)
        画面.T自動回転.PerformClick()
        Assert.False(設定.Default.自動回転)
    End Sub

    <Fact>
    Public Sub 目印で選択するとその目印の写真だけが選ばれる()
        ' With marks 1, 2, 0, 1, 0, green is p0 and p3, red is p1 and unmarked is p2 and p4.
        ' Inverting the unmarked selection gives p0, p1 and p3.
        Dim パスズ = 写真を置く(1, 2, 0, 1, 0)

        画面.みどりチェックを選択ToolStripMenuItem.PerformClick()
        Assert.Equal({パスズ(0), パスズ(3)}, 選択中())
        画面.赤チェックを選択ToolStripMenuItem.PerformClick()
        Assert.Equal({パスズ(1)}, 選択中())
        画面.未チェックを選択ToolStripMenuItem.PerformClick()
        Assert.Equal({パスズ(2), パスズ(4)}, 選択中())
        画面.現在の選択外を選択ToolStripMenuItem.PerformClick()
        Assert.Equal({パスズ(0), パスズ(1), パスズ(3)}, 選択中())
        画面.全写真を選択ToolStripMenuItem.PerformClick()
        Assert.Equal(パスズ, 選択中())
    End Sub

    <Fact>
    Public Sub パネルのキーがそれぞれの操作に届く()
        Dim 中のフォルダ As String = Path.Combine(フォルダ, "中")
        Directory.CreateDirectory(中のフォルダ)
        ' p0 gets a title and a comment, and the folder is reloaded so the tiles read the new
        ' memo.
        Dim パスズ = 写真を置く(0, 0, 0, 0)
        Dim 情報 As New ファイルプロパティクラス(パスズ(0))
        情報.ttl = "足場組立"
        情報.cmt = "北側"
        情報.メモ保存("")
        画面.PictLoad(フォルダ)

        キーを押す(Keys.Control Or Keys.A)
        ' Ctrl+A selects every tile, the 中 folder tile included.
        Assert.Equal(パスズ.Concat({中のフォルダ}).OrderBy(Function(p) p), 選択中())

        だけ選択(パスズ(0))
        キーを押す(Keys.Control Or Keys.Q)
        ' Ctrl+Q copies p0's title and comment into these shared fields, which the paste keys
        ' below use.
        Assert.Equal("足場組立", モジュール宣言用.モジュ_コピペ文字列タイトル)
        Assert.Equal("北側", モジュール宣言用.モジュ_コピペ文字列コメント)

        ' 何も動いていないときの中止は、後の貼り付けを止めない
        画面.中止ボタン.PerformClick()
        だけ選択(パスズ(1))
        キーを押す(Keys.Control Or Keys.W)
        だけ選択(パスズ(2))
        キーを押す(Keys.Control Or Keys.E)
        だけ選択(パスズ(3))
        キーを押す(Keys.Control Or Keys.D)
        ' Per the results, Ctrl+W pasted both parts, Ctrl+E only the title and Ctrl+D only the
        ' comment.
        Dim メモ = パスズ.Select(Function(p) New ファイルプロパティクラス(p)).ToList()
        Assert.Equal({"足場組立", "北側"}, {メモ(1).ttl, メモ(1).cmt})
        Assert.Equal({"足場組立", ""}, {メモ(2).ttl, メモ(2).cmt})
        Assert.Equal({"", "北側"}, {メモ(3).ttl, メモ(3).cmt})

        ' F2 は選んだフォルダの「フォルダ名の変更」（名前の入力は閉じる）。写真だけなら何もしない
        Dim 名前の変更 As Integer = 0
        ' Counts Click events to tell whether F2 reached the rename item.
        AddHandler 画面.CMSフォルダ_名前の変更btn.Click, Sub() 名前の変更 += 1
        キーを押す(Keys.F2)
        ' p3, a photo, is selected, so F2 must do nothing.
        Assert.Equal(0, 名前の変更)
        だけ選択(中のフォルダ)
        ' The rename opens a modal name input; the timer closes it so that キーを押す can return.
        Using 時計 As New Timer With {.Interval = 200}
            AddHandler 時計.Tick, Sub()
                                      For Each 開いている As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot 画面).ToList()
                                          開いている.Close()
                                      Next
                                  End Sub
            時計.Start()
            キーを押す(Keys.F2)
        End Using
        Assert.Equal(1, 名前の変更)

        ' Delete は選んだ写真をボツ箱へ
        だけ選択(パスズ(3))
        キーを押す(Keys.Delete)
        ' p3 is gone from its path; p2 shows that only the selected photo was affected.
        Assert.False(File.Exists(パスズ(3)))
        Assert.True(File.Exists(パスズ(2)))
    End Sub

    ''' <summary>
    ''' Calls any protected mouse handler by name with a chosen X; Y is fixed at 5.
    ''' </summary>
    Private Sub マウス(相手 As Control, 操作 As String, ボタン As MouseButtons, X As Integer)
        GetType(Control).GetMethod(操作, BindingFlags.NonPublic Or BindingFlags.Instance).
            Invoke(相手, {New MouseEventArgs(ボタン, 1, X, 5, 0)})
    End Sub

    <Fact>
    Public Sub 詳細表示の欄のクリックと右クリックはそのタイルに届く()
        画面.表示Btn4.PerformClick()
        Dim パスズ = 写真を置く(0, 0)
        ' In detail view each photo tile's LB1 must contain exactly one Label.
        Dim 欄 = 写真のタイル().Select(Function(t) t.LB1.Controls.OfType(Of Label).Single()).ToList()
        マウス(欄(0), "OnMouseClick", MouseButtons.Left, 5)
        Assert.Equal({パスズ(0)}, 選択中())
        マウス(欄(1), "OnMouseUp", MouseButtons.Right, 5)
        画面.CMSサム.Close()
        Assert.Equal({パスズ(1)}, 選択中())
    End Sub

    <Fact>
    Public Sub 左右のパネルをどちらも広げきってもサムネイルの幅が残る()
        マウス(画面.パネルバー左, "OnMouseDown", MouseButtons.Left, 0)
        マウス(画面.パネルバー左, "OnMouseMove", MouseButtons.Left, 5000)
        マウス(画面.パネルバー左, "OnMouseUp", MouseButtons.Left, 5000)
        マウス(画面.パネルバー右, "OnMouseDown", MouseButtons.Left, 0)
        マウス(画面.パネルバー右, "OnMouseMove", MouseButtons.Left, -5000)
        マウス(画面.パネルバー右, "OnMouseUp", MouseButtons.Left, -5000)
        Application.DoEvents()
        Assert.True(画面.Pn左.Width > 画面.Pn右.Width)
        ' The middle must keep more than an eighth of the client width; on failure the message
        ' shows the actual width.
        Assert.True(画面.Pn1.Width > 画面.ClientSize.Width \ 8, 画面.Pn1.Width.ToString)
    End Sub
End Class
