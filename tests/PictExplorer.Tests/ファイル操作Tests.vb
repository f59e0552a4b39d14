Imports System.Linq
Imports System.Drawing
Imports System.Windows.Forms
Imports PictExplorer

''' <summary>
''' フォルダ画面のファイルとフォルダの操作（ボツ箱、新規作成、名前の変更、束ねる、移動、月まとめ、取込、ドロップ）。
''' 起動ダイアログを出さないよう、自分のアプリフォルダ（FILE あり）と 確認19/31 を用意して開く。
''' </summary>
<Collection("写真帳画面")>
Public Class ファイル操作Tests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own temp root with a fresh GUID suffix, so repeated or
    ''' concurrent runs never share folders; Dispose deletes this whole tree recursively.
    ''' </summary>
    Private ReadOnly 一時 As String = Path.Combine(Path.GetTempPath(), "ファイル操作Tests_" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' The working folder where the tests create their photos and subfolders; the constructor
    ''' creates it empty.
    ''' </summary>
    Private ReadOnly フォルダ As String = Path.Combine(一時, "作業")
    ''' <summary>
    ''' Captured before the constructor points the module-level app folder into the temp root, and
    ''' written back in Dispose so later test classes see the original value.
    ''' </summary>
    Private ReadOnly 元のアプリフォルダ As String = モジュ_マイドキュ内アプリフォルダ
    ''' <summary>
    ''' Captured alongside dir現在 so Dispose can undo tests that register a folder as the first copy
    ''' destination or change the current folder.
    ''' </summary>
    Private ReadOnly 元のコピー先１ As String = 設定.Default.コピー先フォルダパス１
    Private ReadOnly 元のdir現在 As String = 設定.Default.dir現在
    ''' <summary>
    ''' Stays Nothing until 表示する first runs, so tests that never show the window also skip Close in
    ''' Dispose.
    ''' </summary>
    Private 画面 As FmMain

    ''' <summary>
    ''' Points the app folder into the temp root and gives it a FILE subfolder, as the class summary
    ''' requires; with trash location 1, the deletion tests below expect a ボツ箱フォルダ inside the folder
    ''' that held each deleted item; clearing the copy destination means no folder is protected
    ''' unless a test sets one.
    ''' </summary>
    Public Sub New()
        共有のFILEフォルダを用意する()
        モジュ_マイドキュ内アプリフォルダ = Path.Combine(一時, "アプリ")
        Directory.CreateDirectory(Path.Combine(モジュ_マイドキュ内アプリフォルダ, "FILE"))
        設定.Default.確認19 = True
        設定.Default.確認31 = True
        設定.Default.確認3 = True
        設定.Default.ボツ箱の場所番号 = 1
        設定.Default.コピー先フォルダパス１ = ""
        Directory.CreateDirectory(フォルダ)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The form is closed before the recursive delete, so no window is still showing the
        ' folders being removed.
        If 画面 IsNot Nothing Then 画面.Close()
        モジュ_マイドキュ内アプリフォルダ = 元のアプリフォルダ
        設定.Default.コピー先フォルダパス１ = 元のコピー先１
        設定.Default.dir現在 = 元のdir現在
        Directory.Delete(一時, True)
    End Sub

    ''' <summary>
    ''' フォルダ画面を開いて、そのフォルダを表示する
    ''' </summary>
    Private Sub 表示する(引フォルダ As String)
        設定.Default.dir現在 = 引フォルダ
        ' Only the first call builds the form, registers it as Program.メイン画面 and shows it; later
        ' calls reuse it and just load the new folder.
        If 画面 Is Nothing Then
            画面 = New FmMain
            Program.メイン画面 = 画面
            画面.Show()
        End If
        画面.PictLoad(引フォルダ)
        ' Pumps pending messages so the tiles created by PictLoad exist and are laid out before a
        ' test looks at them.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' True only when a visible MiniPict tile in Pn1 has exactly this path; a tile that was removed
    ''' or hidden after a move or delete counts as not shown.
    ''' </summary>
    Private Function 表示中(パス As String) As Boolean
        ' Processes queued UI updates from the previous operation first, so the check sees the
        ' refreshed panel.
        Application.DoEvents()
        Return 画面.Pn1.Controls.OfType(Of MiniPict).Any(Function(タイル) タイル.Visible AndAlso タイル.Fパス = パス)
    End Function

    ''' <summary>
    ''' Selects every tile whose path is in the list, through the tile's own selection method; paths
    ''' that have no tile are skipped silently.
    ''' </summary>
    Private Sub 選択する(ParamArray パスズ() As String)
        For Each t As MiniPict In 画面.Pn1.Controls.OfType(Of MiniPict).Where(Function(タイル) パスズ.Contains(タイル.Fパス))
            t.タイル選択()
        Next
    End Sub

    <Fact>
    Public Sub 削除は写真を付属ファイルごとボツ箱に移して画面から消し_空にするとボツ箱は消える()
        ' The returned list follows the argument order, so index 0 is a.jpg; b.jpg is the control
        ' photo that must stay put.
        Dim 写真 As String = 写真を作る(フォルダ, "a.jpg", "b.jpg")(0)
        Dim 子 As String = Path.Combine(フォルダ, "子")
        ' A photo in a subfolder shows that each deleted item goes to a trash folder beside it,
        ' not to one shared trash.
        Dim 子の写真 As String = 写真を作る(子, "c.jpg")(0)
        表示する(フォルダ)
        Assert.True(表示中(写真))
        '付属ファイル（中身は見ない）
        File.WriteAllText(Path.Combine(フォルダ, "[PX]a.jpg.txt"), "メモ")
        File.WriteAllText(写真 & ".ZKI", "図形")
        File.WriteAllText(写真 & ".MMZ", "豆図")

        画面.PXP上で削除処理する(New List(Of String) From {写真, 子の写真})

        Dim ボツ箱 As String = Path.Combine(フォルダ, "ボツ箱フォルダ")
        ' The ordinal sort makes the expected order fixed: '[' (0x5B) sorts before 'a' (0x61), so
        ' the memo file comes first.
        Assert.Equal({"[PX]a.jpg.txt", "a.jpg", "a.jpg.MMZ", "a.jpg.ZKI"}, Directory.GetFiles(ボツ箱).Select(Function(p) Path.GetFileName(p)).OrderBy(Function(n) n, StringComparer.Ordinal))
        ' Only b.jpg remains; the new trash is a directory, so GetFiles does not list it.
        Assert.Equal({"b.jpg"}, Directory.GetFiles(フォルダ).Select(Function(p) Path.GetFileName(p)))
        Assert.True(File.Exists(Path.Combine(子, "ボツ箱フォルダ", "c.jpg")))
        Assert.False(表示中(写真))

        'ボツ箱を空にする（標準.ボツ箱完全消去_実行 が確認のあとで消す、サブフォルダのボツ箱も）
        For Each 箱 As String In Directory.GetDirectories(フォルダ, "ボツ箱フォルダ", SearchOption.AllDirectories)
            標準.DeleteDirectory(箱)
        Next
        ' Once every trash folder is deleted, the parent's trash is gone and 子 holds no files,
        ' because c.jpg existed only inside 子's trash.
        Assert.False(Directory.Exists(ボツ箱))
        Assert.Empty(Directory.GetFiles(子))
    End Sub

    <Fact>
    Public Sub 一括削除はチェックした種類の付属ファイルだけを消す()
        ' The photo sits in a subfolder while dir現在 is the parent, so the batch dialog has to
        ' reach below the current folder to find it.
        Dim 写真 As String = 写真を作る(Path.Combine(フォルダ, "子"), "a.jpg")(0)
        File.WriteAllText(写真 & ".MMZ", "豆図")
        File.WriteAllText(写真 & ".ZKI", "図形")
        ' A .PXB file in the top folder, with only MMZ checked, shows that unchecked file types
        ' are left alone.
        File.WriteAllText(Path.Combine(フォルダ, "棚.PXB"), "本棚")
        設定.Default.dir現在 = フォルダ

        ' ダイアログに答える lives as long as the dialog, so any confirmation raised by Button1 is answered
        ' without user input.
        Using ダイアログ As New ファイル一括処理ダイアログクラス, 答え As New ダイアログに答える()
            ダイアログ.Show()
            ダイアログ.ChMMZ.Checked = True
            ダイアログ.Button1.PerformClick()
        End Using

        ' Only the .MMZ is gone; the photo and its .ZKI both remain.
        Assert.Equal({"a.jpg", "a.jpg.ZKI"}, Directory.GetFiles(Path.GetDirectoryName(写真)).Select(Function(p) Path.GetFileName(p)).OrderBy(Function(n) n, StringComparer.Ordinal))
        Assert.True(File.Exists(Path.Combine(フォルダ, "棚.PXB")))
    End Sub

    <Fact>
    Public Sub 表示中のフォルダを削除すると親フォルダを表示する()
        Dim 現場 As String = Path.Combine(フォルダ, "現場")
        写真を作る(現場, "a.jpg")
        表示する(現場)

        画面.PXP上で削除処理する(New List(Of String) From {現場})

        ' The shown folder itself moves, contents included, into the trash of its parent.
        Assert.True(File.Exists(Path.Combine(フォルダ, "ボツ箱フォルダ", "現場", "a.jpg")))
        ' After its own folder is removed, the view falls back to the parent folder.
        Assert.Equal(フォルダ, 設定.Default.dir現在)
    End Sub

    <Fact>
    Public Sub 新規フォルダは重ならない名前で作り_名前の変更は登録フォルダを断る()
        ' Worked cases: a free name is used unchanged; " 現場A " is trimmed and, since 現場A now
        ' exists, becomes 現場A(2); the slash in "a/b" becomes an underscore, so no nested folder is
        ' created.
        Assert.Equal(Path.Combine(フォルダ, "現場A"), 標準.フォルダ新規作成(フォルダ, "現場A"))
        Assert.Equal(Path.Combine(フォルダ, "現場A(2)"), 標準.フォルダ新規作成(フォルダ, " 現場A "))
        Assert.Equal(Path.Combine(フォルダ, "a_b"), 標準.フォルダ新規作成(フォルダ, "a/b"))

        Dim 理由 As String = ""
        Dim 新しいパス As String = 標準.フォルダ名変更(Path.Combine(フォルダ, "現場A"), "現場B", 理由)
        Assert.Equal(Path.Combine(フォルダ, "現場B"), 新しいパス)
        Assert.False(Directory.Exists(Path.Combine(フォルダ, "現場A")))
        ' A clash with an existing name returns "" and fills the ByRef reason, leaving the folder
        ' where it was.
        Assert.Equal("", 標準.フォルダ名変更(新しいパス, "現場A(2)", 理由))
        Assert.Equal("同じ名前のフォルダがあります", 理由)

        設定.Default.コピー先フォルダパス１ = 新しいパス
        ' Once the folder is the first copy destination, renaming is refused and the directory is
        ' kept.
        Assert.Equal("", 標準.フォルダ名変更(新しいパス, "現場C", 理由))
        Assert.Equal("取り込み先フォルダです。変更できません", 理由)
        Assert.True(Directory.Exists(新しいパス))
    End Sub

    <Fact>
    Public Sub 束ねると新しいフォルダに入り_ひとつ上に移すと親フォルダに出る()
        Dim 現場 As String = Path.Combine(フォルダ, "現場")
        Dim 写真 As List(Of String) = 写真を作る(現場, "p1.jpg", "p2.jpg", "p3.jpg")
        表示する(現場)

        ' 束ねる returns the new subfolder, created under the shown folder with the given name,
        ' holding the listed photos.
        Dim 束 As String = 画面.束ねる(New List(Of String) From {写真(0), 写真(1)}, "基礎")
        Assert.Equal(Path.Combine(現場, "基礎"), 束)
        Assert.Equal({"p1.jpg", "p2.jpg"}, Directory.GetFiles(束).Select(Function(p) Path.GetFileName(p)).OrderBy(Function(n) n))
        Assert.Equal({写真(2)}, Directory.GetFiles(現場))
        ' The bundled photo's tile leaves the current view.
        Assert.False(表示中(写真(0)))

        表示する(束)
        選択する(Path.Combine(束, "p1.jpg"))
        画面.ひとつ上のフォルダに写真を移動()
        ' Moving up acts on the selected tiles, so p1 ends up back at its original path in 現場.
        Assert.True(File.Exists(写真(0)))
        Assert.Equal({"p2.jpg"}, Directory.GetFiles(束).Select(Function(p) Path.GetFileName(p)))
        Assert.False(表示中(Path.Combine(束, "p1.jpg")))
    End Sub

    <Fact>
    Public Sub 日付のフォルダを月ごとのフォルダにまとめる()
        ' Six names: a zero-padded Japanese date, a hyphenated date with a suffix, eight digits, a
        ' Japanese date with an unpadded day, a non-date, and one with month 13.
        For Each 名前 As String In {"2024年05月03日", "2024-05-20 基礎", "20240601", "2024年12月3日", "メモ", "2024年13月01日"}
            Directory.CreateDirectory(Path.Combine(フォルダ, 名前))
        Next

        ' Four names are grouped and "メモ" and the month-13 name are left alone; two of the four
        ' share May, so three month folders result.
        Assert.Equal(4, 標準.コマンドフォルダまとめる月単位(フォルダ))

        Assert.Equal({"2024年05月", "2024年06月", "2024年12月", "2024年13月01日", "メモ"}, Directory.GetDirectories(フォルダ).Select(Function(p) Path.GetFileName(p)).OrderBy(Function(n) n, StringComparer.Ordinal))
        Assert.True(Directory.Exists(Path.Combine(フォルダ, "2024年05月", "2024年05月03日")))
        Assert.True(Directory.Exists(Path.Combine(フォルダ, "2024年05月", "2024-05-20 基礎")))
        Assert.True(Directory.Exists(Path.Combine(フォルダ, "2024年06月", "20240601")))
        ' 二度目は月のフォルダ（2024年12月）を日付と読まない
        Assert.Equal(0, 標準.コマンドフォルダまとめる月単位(フォルダ))
        ' The unpadded-day folder moved into 2024年12月 on the first pass and stays inside it.
        Assert.True(Directory.Exists(Path.Combine(フォルダ, "2024年12月", "2024年12月3日")))
    End Sub

    <Fact>
    Public Sub 取込は撮影日ごとのフォルダに写真を移す()
        Dim カード As String = Path.Combine(フォルダ, "カード")
        Dim 取込先 As String = Path.Combine(フォルダ, "取込先")
        ' The photos sit two levels below the card folder with different modified dates; the text
        ' file next to them is not a photo.
        Dim 写真 As List(Of String) = 写真を作る(Path.Combine(カード, "DCIM", "100"), "x.jpg", "y.JPG")
        File.SetLastWriteTime(写真(0), New Date(2023, 4, 5, 10, 0, 0))
        File.SetLastWriteTime(写真(1), New Date(2023, 4, 6, 10, 0, 0))
        File.WriteAllText(Path.Combine(カード, "メモ.txt"), "")

        Dim 取込設定 As New 取込設定クラス With {.コピー元フォルダパス = カード}
        ' The return value is the number of photos moved; the uppercase .JPG extension is picked
        ' up as well.
        Assert.Equal(2, 標準.写真取込実行(取込設定, 取込先))

        ' Each photo lands in a folder named from the date set by SetLastWriteTime above, in
        ' yyyy年MM月dd日 form, e.g. 5 April 2023 becomes 2023年04月05日.
        Assert.True(File.Exists(Path.Combine(取込先, "2023年04月05日", "x.jpg")))
        Assert.True(File.Exists(Path.Combine(取込先, "2023年04月06日", "y.JPG")))
        ' The memo is the only file left anywhere under the card, so the photos were moved, not
        ' copied.
        Assert.Equal({Path.Combine(カード, "メモ.txt")}, Directory.GetFiles(カード, "*", SearchOption.AllDirectories))
    End Sub

    <Fact>
    Public Sub ツリーのフォルダにタイルを落とすと移動し_Ctrlならコピーする()
        Dim 現場 As String = Path.Combine(フォルダ, "現場")
        Dim 先 As String = Path.Combine(フォルダ, "先")
        Directory.CreateDirectory(先)
        Dim 写真 As List(Of String) = 写真を作る(現場, "p1.jpg", "p2.jpg")
        表示する(現場)
        '先フォルダを取込先にして、左のフォルダツリーに出す
        設定.Default.コピー先フォルダパス１ = 先
        画面.TV更新()
        Application.DoEvents()

        ツリーに落とす(先, 写真(0), 0)
        ツリーに落とす(先, 写真(1), 8)

        Assert.Equal({"p1.jpg", "p2.jpg"}, Directory.GetFiles(先).Select(Function(p) Path.GetFileName(p)).OrderBy(Function(n) n))
        ' p1 was moved out of 現場, while the Ctrl drop copied p2, so p2 stays and its tile is still
        ' shown.
        Assert.Equal({写真(1)}, Directory.GetFiles(現場))
        Assert.False(表示中(写真(0)))
        Assert.True(表示中(写真(1)))
    End Sub

    ''' <summary>
    ''' 左ツリーのフォルダのノードの上で、ファイルをドロップする（キー 8 は Ctrl）
    ''' </summary>
    Private Sub ツリーに落とす(先 As String, パス As String, キー As Integer)
        ' Only root nodes are searched; First throws if the target is not one, which fails the
        ' test.
        Dim ノード As TreeNode = 画面.EV1.Nodes.Cast(Of TreeNode).First(Function(n) 画面.EV1.ノードのパス(n) = 先)
        ' A point 5 px inside the node, converted to screen coordinates because DragEventArgs
        ' carries screen positions.
        Dim 位置 As Point = 画面.EV1.PointToScreen(New Point(ノード.Bounds.X + 5, ノード.Bounds.Y + 5))
        ' One path in FileDrop format, with every effect allowed and Move as the current effect.
        Dim ドロップ As New DragEventArgs(New DataObject(DataFormats.FileDrop, New String() {パス}), キー, 位置.X, 位置.Y, DragDropEffects.All, DragDropEffects.Move)
        ' OnDragDrop is protected, so it is called through reflection on Control; this raises the
        ' tree's DragDrop without a real drag.
        GetType(Control).GetMethod("OnDragDrop", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(画面.EV1, {ドロップ})
    End Sub
End Class
