Imports System.Linq
Imports System.Drawing
Imports System.Reflection
Imports System.Windows.Forms
Imports PictExplorer

''' <summary>
''' 写真帳画面（AForm）と、そのタイル MiniPict / タイルズ、余白、表紙、フォルダ名自動入力。
''' 画面とアプリフォルダを使うので、他のテストと並行させない。
''' </summary>
<Collection("写真帳画面")>
Public Class AFormTests
    Implements IDisposable

    ''' <summary>
    ''' Each instance gets its own temporary folder, and Dispose deletes it with everything the test
    ''' wrote there.
    ''' </summary>
    Private ReadOnly フォルダ As String = Path.Combine(Path.GetTempPath(), "AFormTests_" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' Field initializers run before the constructor body, so this captures the real app folder
    ''' before the constructor redirects it, which lets Dispose put it back.
    ''' </summary>
    Private ReadOnly 元のアプリフォルダ As String = モジュ_マイドキュ内アプリフォルダ

    ''' <summary>
    ''' xUnit creates a new instance for every Fact, so each test starts with a fresh folder and its
    ''' own redirected app folder.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(フォルダ)
        モジュ_マイドキュ内アプリフォルダ = Path.Combine(フォルダ, "アプリ")
        設定.Default.設定ファイルを生成しない = False
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        モジュ_マイドキュ内アプリフォルダ = 元のアプリフォルダ
        Directory.Delete(フォルダ, True)
    End Sub

    ''' <summary>
    ''' The display format is written to the settings before the form is created; the tests use 9,
    ''' which puts 2 photos on a page, and 3, which puts all 5 test photos on one page.
    ''' </summary>
    Private Function 写真帳を開く(パスズ As List(Of String), 表示形式 As Integer) As AForm
        設定.Default.写真帳_表示形式 = 表示形式
        Dim 画面 As New AForm(New 写真帳要素クラス(フォルダ, パスズ), False, False, New ImageList)
        画面.Show()
        ' Lets queued window messages run after Show, so the controls are in place before the
        ' caller inspects them.
        Application.DoEvents()
        Return 画面
    End Function

    Private Function 表示中の写真(画面 As AForm) As List(Of String)
        ' Filters on Visible so that a tile kept for another page but hidden is not counted as
        ' shown.
        Return 画面.PN1.Controls.OfType(Of MiniPict).Where(Function(t) t.Visible).Select(Function(t) t.Fパス).ToList()
    End Function

    ''' <summary>
    ''' 頁のタブをクリックしたことにする（AForm は MouseUp で頁をめくる）。
    ''' </summary>
    Private Sub 頁をクリック(画面 As AForm, 頁 As Integer)
        画面.TC1.SelectedIndex = 頁 - 1
        ' Control.OnMouseUp is protected, so it is called through reflection; this raises MouseUp
        ' on TC1 as a real click would, after SelectedIndex already points at the wanted tab.
        GetType(Control).GetMethod("OnMouseUp", BindingFlags.NonPublic Or BindingFlags.Instance).
            Invoke(画面.TC1, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub 写真帳は写真を頁に分けて表示する()
        Dim パスズ = 写真を作る(フォルダ, "p1.jpg", "p2.jpg", "p3.jpg", "p4.jpg", "p5.jpg")

        ' Format 9 with five photos gives three tabs holding 2, 2 and 1 photos, so the third page
        ' shows only p5.
        Dim 二枚 As AForm = 写真帳を開く(パスズ, 9)
        Assert.Equal(3, 二枚.TC1.TabPages.Count)
        Assert.Equal({パスズ(0), パスズ(1)}, 表示中の写真(二枚))
        頁をクリック(二枚, 3)
        Assert.Equal({パスズ(4)}, 表示中の写真(二枚))
        二枚.Close()

        Dim 六枚 As AForm = 写真帳を開く(パスズ, 3)
        Assert.Equal(1, 六枚.TC1.TabPages.Count)
        Assert.Equal(パスズ, 表示中の写真(六枚))
        ' A non-null image on the first tile shows the thumbnail was loaded, not only that the
        ' tile exists.
        Assert.NotNull(六枚.PN1.Controls.OfType(Of MiniPict).First().LB1.Image)
        六枚.Close()
    End Sub

    <Fact>
    Public Sub タイルに入力したタイトルは保存され次に開くと表示される()
        Dim パスズ = 写真を作る(フォルダ, "a.jpg", "b.jpg")
        Dim 画面 As AForm = 写真帳を開く(パスズ, 1)
        Dim タイル As MiniPict = 画面.PN1.Controls.OfType(Of MiniPict).First(Function(t) t.Fパス = パスズ(1))

        タイル.TXタイトル.Focus()
        タイル.TXタイトル.Text = "足場組立"
        タイル.TXタイトル.Modified = True
        タイル.TXコメント.Focus()
        ' Setting Text from code leaves Modified False in WinForms, hence the explicit True;
        ' moving focus to the comment box stands in for the user leaving the title field.
        Application.DoEvents()
        画面.Close()

        ' Reading the title through a new ファイルプロパティクラス checks the value reached the file itself,
        ' not only the form.
        Assert.Equal("足場組立", New ファイルプロパティクラス(パスズ(1)).ttl)
        Dim もう一度 As AForm = 写真帳を開く(パスズ, 1)
        Assert.Equal("足場組立", もう一度.PN1.Controls.OfType(Of MiniPict).First(Function(t) t.Fパス = パスズ(1)).TXタイトル.Text)
        もう一度.Close()
    End Sub

    Private Function タイルを並べる(パスズ As List(Of String)) As タイルズ
        Dim 一覧 As New タイルズ
        For Each パス As String In パスズ
            Dim タイル As New MiniPict
            タイル.Setファイル(パス, True)
            一覧.Add(タイル)
        Next
        Return 一覧
    End Function

    <Fact>
    Public Sub 各種リスト取得は目印と選択で絞り込む()
        Dim パスズ = 写真を作る(フォルダ, "緑.jpg", "赤.jpg", "無.jpg")
        ' i = 0 gives 緑.jpg yohi 1 and i = 1 gives 赤.jpg yohi 2, while 無.jpg gets none; the
        ' asserts below show 1 is filtered as green and 2 as red.
        For i = 0 To 1
            Dim 情報 As New ファイルプロパティクラス(パスズ(i))
            情報.yohi = i + 1
            情報.メモ保存("")
        Next
        Dim 一覧 = タイルを並べる(パスズ)
        モジュ_重複実行チェック用時間文字列 = "1"
        一覧.写真の情報を更新("1")
        一覧(2).タイル選択()

        Assert.Equal({パスズ(0)}, 一覧.各種リスト取得(タイルズ.名orパス.Fパス, タイルズ.ファフォJPG.JPG, タイルズ.選択必要.全て, タイルズ.赤緑未.緑))
        Assert.Equal({"赤.jpg"}, 一覧.各種リスト取得(タイルズ.名orパス.F名, タイルズ.ファフォJPG.JPG, タイルズ.選択必要.全て, タイルズ.赤緑未.赤))
        Assert.Equal({"無.jpg"}, 一覧.各種リスト取得(タイルズ.名orパス.F名, タイルズ.ファフォJPG.JPG, タイルズ.選択必要.選択中, タイルズ.赤緑未.全て))
        ' Every entry is a JPEG file, so asking for folders returns an empty list.
        Assert.Empty(一覧.各種リスト取得(タイルズ.名orパス.F名, タイルズ.ファフォJPG.フォ, タイルズ.選択必要.全て, タイルズ.赤緑未.全て))

        ' 他の画面で付けた目印はタイルに伝えれば絞り込みに入る
        一覧.サムネイル_指定タイルの要否切り替え(パスズ(2), 1)
        ' The mark is changed only in the tile and never saved to the file, yet the green filter
        ' now returns 無.jpg too.
        Assert.Equal({"緑.jpg", "無.jpg"}, 一覧.各種リスト取得(タイルズ.名orパス.F名, タイルズ.ファフォJPG.JPG, タイルズ.選択必要.全て, タイルズ.赤緑未.緑))
    End Sub

    <Fact>
    Public Sub あとから読込が始まると古い読込は何もしない()
        Dim パスズ = 写真を作る(フォルダ, "x.jpg")
        Dim 情報 As New ファイルプロパティクラス(パスズ(0))
        情報.ttl = "新しい"
        情報.メモ保存("")
        Dim 一覧 = タイルを並べる(パスズ)

        モジュ_重複実行チェック用時間文字列 = "2"
        一覧.写真の情報を更新("1")
        ' The module string is "2", so the update with "1" does nothing and the title stays empty
        ' until the update with "2" loads it.
        Assert.Equal("", 一覧(0).TXタイトル.Text)
        一覧.写真の情報を更新("2")
        Assert.Equal("新しい", 一覧(0).TXタイトル.Text)
    End Sub

    <Fact>
    Public Sub シフトクリックは選択中からクリックしたタイルまで選ぶ()
        Dim 一覧 = タイルを並べる(写真を作る(フォルダ, "1.jpg", "2.jpg", "3.jpg", "4.jpg", "5.jpg"))
        一覧(3).タイル選択()
        一覧.シフト押しながらクリック("1.jpg")
        ' Tile 4.jpg is the starting point, and a shift-click on 1.jpg before it selects
        ' backwards, giving 1 to 4.
        Assert.Equal({"1.jpg", "2.jpg", "3.jpg", "4.jpg"}, 一覧.各種リスト取得(タイルズ.名orパス.F名, タイルズ.ファフォJPG.JPG, タイルズ.選択必要.選択中, タイルズ.赤緑未.全て))

        一覧.選択ファイルを再選択(New List(Of String) From {"2.jpg"})
        一覧.シフト押しながらクリック("4.jpg")
        ' Reselecting only 2.jpg drops the earlier selection, so the forward shift-click to 4.jpg
        ' gives 2 to 4 without 1.jpg.
        Assert.Equal({"2.jpg", "3.jpg", "4.jpg"}, 一覧.各種リスト取得(タイルズ.名orパス.F名, タイルズ.ファフォJPG.JPG, タイルズ.選択必要.選択中, タイルズ.赤緑未.全て))
    End Sub

    <Fact>
    Public Sub 余白写真はクリックした写真の後ろに並ぶ()
        Dim パスズ = 写真を作る(フォルダ, "a.jpg", "b.jpg", "c.jpg")
        Dim タイル As New MiniPict
        タイル.Setファイル(パスズ(1), True)

        Dim 余白 As New 余白処理クラス
        余白.余白写真挿入処理実行(2, タイル, True)

        Dim カタログ As New カタログ要素クラス
        カタログ.読込(フォルダ)
        Dim 並び = カタログ.各種リスト取得(カタログ要素クラス.名orパス.F名, カタログ要素クラス.赤緑未.全て)
        ' Two blank photos go in after the clicked b.jpg, so the folder lists a, b, two blanks and
        ' c, five entries in all.
        Assert.Equal(5, 並び.Count)
        Assert.Equal({"a.jpg", "b.jpg"}, 並び.Take(2))
        Assert.True(並び(2).StartsWith("余白") And 並び(3).StartsWith("余白"))
        Assert.Equal("c.jpg", 並び(4))
    End Sub

    <Fact>
    Public Sub 表紙フォームはOKのときだけ入力をアルバムに入れる()
        Dim アルバム As New アルバム型
        アルバム.パブ_表紙型 = New 表紙型
        アルバム.パブ_表紙型.表紙0タイトル = "旧"

        Dim 取消 As New 表紙フォーム
        取消.setアルバム型(アルバム)
        Assert.Equal("旧", 取消.TX表紙0タイトル.Text)
        取消.TX表紙0タイトル.Text = "新"
        取消.Show()
        取消.Cancel_Button.PerformClick()
        ' After Cancel the album object still holds "旧" although the text box was changed to "新".
        Assert.Equal("旧", 取消.getキング情報().パブ_表紙型.表紙0タイトル)

        Dim 決定 As New 表紙フォーム
        決定.setアルバム型(アルバム)
        決定.TX表紙0タイトル.Text = "新"
        決定.Show()
        決定.OK_Button.PerformClick()
        ' OK writes straight into the same アルバム object the form was given, so no getter call is
        ' needed to see "新".
        Assert.Equal("新", アルバム.パブ_表紙型.表紙0タイトル)
    End Sub

    <Fact>
    Public Sub フォルダ名自動入力は写真帳ならルートにアルバムなら写真のフォルダに保存する()
        Dim 下1 As String = Path.Combine(フォルダ, "下1")
        Dim 下2 As String = Path.Combine(フォルダ, "下2")
        Dim パスズ = 写真を作る(下1, "a.jpg")
        パスズ.AddRange(写真を作る(下2, "b.jpg"))
        Dim 要素 As New 写真帳要素クラス(フォルダ, パスズ)

        Dim 写真帳から As New フォルダ名自動入力ダイアログ
        写真帳から.NEW直後のSET写真帳要素(要素)
        写真帳から.CH表示する.Checked = True
        写真帳から.Show()
        写真帳から.OK_Button.PerformClick()
        ' From the photo book, the setting is saved only in the root folder and not in the photo
        ' folder 下1.
        Assert.True(読んだ自動記入(フォルダ))
        Assert.False(読んだ自動記入(下1))

        Dim アルバムから As New フォルダ名自動入力ダイアログ
        アルバムから.NEW直後のSET写真帳要素(要素)
        アルバムから.アルバムから呼び出し()
        ' Called from an album, the dialog lists the two photo folders 下1 and 下2, and OK saves the
        ' setting in both.
        Assert.Equal(2, アルバムから.LBフォルダ一覧.Items.Count)
        アルバムから.CH表示する.Checked = True
        アルバムから.Show()
        アルバムから.OK_Button.PerformClick()
        Assert.True(読んだ自動記入(下1) And 読んだ自動記入(下2))
    End Sub

    Private Function 読んだ自動記入(引フォルダ As String) As Boolean
        Dim 順 As New フォルダ順配列クラス
        順.読込(引フォルダ, False)
        ' A non-zero 自動記入先 read back from the folder counts as the setting having been saved
        ' there.
        Return 順.フォルダ名自動記入先 <> 0
    End Function
End Class

''' <summary>
''' The empty class only carries the definition that the Collection attribute on AFormTests refers
''' to by name.
''' </summary>
<CollectionDefinition("写真帳画面", DisableParallelization:=True)>
Public Class 写真帳画面コレクション
End Class
