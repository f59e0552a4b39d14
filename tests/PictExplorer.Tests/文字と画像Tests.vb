Imports System.Linq
Imports System.Drawing
Imports System.Reflection
Imports System.Windows.Forms
Imports PictExplorer

''' <summary>
''' メイン画面の文字（コピー・貼付け、保存方式の変換）と画像の編集（回転、目印、縮小）。
''' メイン画面のタイルは、表示中のフォルダの写真を並べて選択したものを渡す。
''' </summary>
<Collection("写真帳画面")>
Public Class 文字と画像Tests
    Implements IDisposable

    ''' <summary>
    ''' xUnit creates a new instance for each test, so each test gets its own photo folder.
    ''' </summary>
    Private ReadOnly フォルダ As String = Path.Combine(Path.GetTempPath(), "文字と画像Tests_" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' Field initializers run before the constructor body, so these hold the values from before the
    ''' test's changes, and Dispose puts them back.
    ''' </summary>
    Private ReadOnly 元の記録方式 As Integer = 設定.Default.コメント記録方式
    Private ReadOnly 元のフォルダ As String = 設定.Default.dir現在

    ''' <summary>
    ''' The settings and flags set here are process-wide, so the test class sits in a collection
    ''' shared with other classes that touch them.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(フォルダ)
        設定.Default.dir現在 = フォルダ
        設定.Default.設定ファイルを生成しない = False
        設定.Default.コメント記録方式 = 2
        設定.Default.ボツ箱の場所番号 = 1
        モジュ_コピペ追記する = False
    End Sub

    ''' <summary>
    ''' Only the storage mode and current folder are restored; the other values set in the
    ''' constructor stay as they are.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        設定.Default.コメント記録方式 = 元の記録方式
        設定.Default.dir現在 = 元のフォルダ
        Directory.Delete(フォルダ, True)
    End Sub

    ''' <summary>
    ''' 左半分が赤、右半分が青の写真
    ''' </summary>
    Private Function 写真を作る(名前 As String, 幅 As Integer, 高さ As Integer, Optional 雑音 As Boolean = False) As String
        Dim パス As String = Path.Combine(フォルダ, 名前)
        ' A fixed seed makes the noise the same on every run.
        Dim 乱数 As New Random(1)
        Using 画像 As New Bitmap(幅, 高さ)
            For x = 0 To 幅 - 1
                For y = 0 To 高さ - 1
                    ' With width 64, x 0–31 is red and x 32–63 is blue, so a rotation can be
                    ' checked by where each colour ends up.
                    Dim 色 As Color = If(x < 幅 \ 2, Color.Red, Color.Blue)
                    ' Random pixels replace the red and blue halves, so the JPEG compresses poorly
                    ' and a large image makes a large file.
                    If 雑音 Then 色 = Color.FromArgb(乱数.Next(256), 乱数.Next(256), 乱数.Next(256))
                    画像.SetPixel(x, y, 色)
                Next
            Next
            画像.Save(パス, Imaging.ImageFormat.Jpeg)
        End Using
        Return パス
    End Function

    ''' <summary>
    ''' 写真を並べたメイン画面。選択するものを指定する
    ''' </summary>
    Private Function メイン画面(パスズ As List(Of String), ParamArray 選択() As Integer) As FmMain
        Dim 画面 As New FmMain
        Dim タイル達 As New タイルズ
        For i = 0 To パスズ.Count - 1
            Dim タイル As New MiniPict
            タイル.Setファイル(パスズ(i), True)
            ' Indexes in 選択 pick the tiles to select: for example, (paths, 0, 1) selects the first
            ' two photos.
            If 選択.Contains(i) Then タイル.タイル選択()
            タイル達.Add(タイル)
        Next
        ' The form's private tile list is replaced through reflection so its menu actions work on
        ' these tiles; a renamed field breaks every test here.
        GetType(FmMain).GetField("プラ_メインタイルズ", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(画面, タイル達)
        Return 画面
    End Function

    Private Function タイル達(画面 As FmMain) As タイルズ
        Return DirectCast(GetType(FmMain).GetField("プラ_メインタイルズ", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(画面), タイルズ)
    End Function

    <Fact>
    Public Sub コピーした文字欄を選択した2枚に貼り付ける()
        Dim パスズ As New List(Of String) From {写真を作る("a.jpg", 32, 24), 写真を作る("b.jpg", 32, 24), 写真を作る("c.jpg", 32, 24)}
        ' The comment contains a CRLF, so the paste must keep multi-line text intact.
        Dim 元 As New ファイルプロパティクラス(パスズ(0)) With {.ttl = "基礎工", .cmt = "配筋検査" & vbCrLf & "北側"}
        元.メモ保存("")

        ' Only a.jpg is selected when copying; the selection then moves to b and c before pasting.
        Dim 画面 As FmMain = メイン画面(パスズ, 0)
        画面.文字欄コピーToolStripMenuItem.PerformClick()
        タイル達(画面).選択ファイルを再選択(New List(Of String) From {"b.jpg", "c.jpg"})
        画面.文字欄貼付けToolStripMenuItem.PerformClick()

        ' The source a.jpg is skipped; both pasted files must carry the title and the full
        ' comment.
        For Each パス In パスズ.Skip(1)
            Dim 先 As New ファイルプロパティクラス(パス)
            Assert.Equal("基礎工", 先.ttl)
            Assert.Equal("配筋検査" & vbCrLf & "北側", 先.cmt)
        Next
        ' The tile's title box must show the pasted text too, not only the file.
        Assert.Equal("基礎工", タイル達(画面)(2).TXタイトル.Text)
        画面.Dispose()
    End Sub

    <Fact>
    Public Sub 回転すると画素が回り回転前の写真がボツ箱に残る()
        ' At 64×48 the left half is red and the right half is blue.
        Dim パス As String = 写真を作る("r.jpg", 64, 48)
        Dim 画面 As FmMain = メイン画面(New List(Of String) From {パス}, 0)

        画面.右回転ToolStripMenuItem.PerformClick()

        ' The bytes are read into memory so the Bitmap holds no lock on the file.
        Using 画像 As New Bitmap(New MemoryStream(File.ReadAllBytes(パス)))
            ' A right turn swaps width and height, so 64×48 becomes 48×64.
            Assert.Equal(New Size(48, 64), 画像.Size)
            '左にあった赤が上に来る
            Assert.True(画像.GetPixel(24, 8).R > 200 And 画像.GetPixel(24, 8).B < 80)
            Assert.True(画像.GetPixel(24, 56).B > 200 And 画像.GetPixel(24, 56).R < 80)
        End Using
        ' The copy from before rotation is looked up in the discard box under the [回転前] prefix and
        ' must keep the original 64×48 size.
        Dim 回転前 As String = Path.Combine(パス取得_ボツ箱(フォルダ), "[回転前]r.jpg")
        Using 画像 As Image = Image.FromFile(回転前)
            Assert.Equal(New Size(64, 48), 画像.Size)
        End Using
        画面.Dispose()
    End Sub

    <Fact>
    Public Sub 緑と赤の目印を保存して表示する()
        Dim パスズ As New List(Of String) From {写真を作る("g1.jpg", 32, 24), 写真を作る("g2.jpg", 32, 24), 写真を作る("g3.jpg", 32, 24)}
        Dim 画面 As FmMain = メイン画面(パスズ, 0, 1)

        画面.編集バーBTN11色緑.PerformClick()
        ' The two selected files get mark 1 on disk and in their tiles, and the unselected g3
        ' stays 0.
        Assert.Equal({1, 1, 0}, パスズ.Select(Function(p) New ファイルプロパティクラス(p).yohi))
        Assert.Equal({1, 1, 0}, タイル達(画面).Select(Function(t) t.要否))

        タイル達(画面).選択ファイルを再選択(New List(Of String) From {"g2.jpg"})
        画面.編集バーBTN12色赤.PerformClick()
        ' With only g2 selected, red changes it to 2 and leaves g1 at 1.
        Assert.Equal({1, 2, 0}, パスズ.Select(Function(p) New ファイルプロパティクラス(p).yohi))
        Assert.Equal(Color.Red, タイル達(画面)(1).LB要否.BackColor)
        ' The list filtered to red marks returns only g2, by file name.
        Assert.Equal(New List(Of String) From {"g2.jpg"}, タイル達(画面).各種リスト取得(タイルズ.名orパス.F名, タイルズ.ファフォJPG.JPG, タイルズ.選択必要.全て, タイルズ.赤緑未.赤))
        画面.Dispose()
    End Sub

    <Fact>
    Public Sub 縮小すると小さなファイルになりEXIFのメモは残る()
        設定.Default.コメント記録方式 = 3
        Dim 大 As String = 写真を作る("big.jpg", 1600, 1200, True)
        Dim 小 As String = 写真を作る("small.jpg", 100, 75)
        Dim メモ As New ファイルプロパティクラス(大) With {.ttl = "外観", .cmt = "着工前"}
        メモ.メモ保存("")
        ' The size and bytes are recorded before reduction so each file can be compared
        ' afterwards.
        Dim 大の大きさ As Long = New FileInfo(大).Length
        Dim 小の中身 As Byte() = File.ReadAllBytes(小)

        Dim 画面 As FmMain = メイン画面(New List(Of String) From {大, 小}, 0, 1)
        画面.写真を縮小(New List(Of String) From {大, 小}, 800)

        ' A 1600×1200 photo with a limit of 800 comes out at 800×600: the long side is scaled to
        ' 800 and the aspect ratio is kept.
        Assert.True(New FileInfo(大).Length < 大の大きさ)
        Using 画像 As Image = Image.FromFile(大)
            Assert.Equal(New Size(800, 600), 画像.Size)
        End Using
        Assert.Equal("外観", New ファイルプロパティクラス(大).ttl)
        Assert.True(File.Exists(Path.Combine(パス取得_ボツ箱(フォルダ), "[縮小前]big.jpg")))
        '長辺が指定以下の写真はそのまま
        Assert.Equal(小の中身, File.ReadAllBytes(小))
        画面.Dispose()
    End Sub

    <Fact>
    Public Sub テキストのコメントデータをEXIFに変換する()
        Dim パス As String = 写真を作る("t.jpg", 32, 24)
        Dim メモ As New ファイルプロパティクラス(パス) With {.ttl = "床付け", .cmt = "完了", .yohi = 2}
        メモ.メモ保存("")
        ' No tile is selected; the conversion is started from the menu and driven through the
        ' dialog.
        Dim 画面 As FmMain = メイン画面(New List(Of String) From {パス})

        ' PerformClick blocks while the dialog runs modally, so the helper has to be answering
        ' before the click.
        Using New 変換ダイアログに答える
            画面.コメントデータを相互変換するToolStripMenuItem.PerformClick()
        End Using

        設定.Default.コメント記録方式 = 3
        ' The memo was saved under mode 2 but is read back under mode 3, so the title, comment and
        ' mark 2 only match if the conversion wrote them out.
        Dim 変換後 As New ファイルプロパティクラス(パス)
        Assert.Equal("床付け", 変換後.ttl)
        Assert.Equal("完了", 変換後.cmt)
        Assert.Equal(2, 変換後.yohi)
        画面.Dispose()
    End Sub

    ''' <summary>
    ''' 変換ダイアログでは「テキスト保存→EXIF」（Button5）を一度だけ押し、確認のメッセージには「はい」と答える
    ''' </summary>
    Private NotInheritable Class 変換ダイアログに答える
        Implements IDisposable

        ''' <summary>
        ''' A Windows Forms timer ticks on the UI thread, so it keeps firing while the modal dialog
        ''' pumps messages.
        ''' </summary>
        Private ReadOnly タイマー As New Timer With {.Interval = 200}
        ''' <summary>
        ''' The timer keeps ticking, and this flag makes sure Button5 is clicked only once.
        ''' </summary>
        Private 押した As Boolean = False

        Public Sub New()
            AddHandler タイマー.Tick, AddressOf 答える
            タイマー.Start()
        End Sub

        Private Sub 答える(sender As Object, e As EventArgs)
            ' The open forms are copied to a list first, because closing a form changes
            ' Application.OpenForms.
            For Each 画面 As Form In Application.OpenForms.Cast(Of Form)().ToList()
                If Not 画面.Modal Then Continue For
                Dim 変換 As 写真メモデータ形式相互変換ダイアログ = TryCast(画面, 写真メモデータ形式相互変換ダイアログ)
                ' Setting DialogResult on any other modal form closes it with Yes.
                If 変換 Is Nothing Then
                    画面.DialogResult = DialogResult.Yes
                ElseIf Not 押した Then
                    押した = True
                    変換.BeginInvoke(New Action(AddressOf 変換.Button5.PerformClick))
                End If
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            タイマー.Dispose()
        End Sub
    End Class
End Class
