Imports System.IO

''' <summary>
''' メイン画面のフォルダ表示（Pn1 のタイル）
''' </summary>
Partial Public Class FmMain

    ''' <summary>
    ''' いま Pn1 に表示しているフォルダ（戻るリストに入れる元）
    ''' </summary>
    Private プラ_表示中フォルダ As String = ""
    ''' <summary>
    ''' 最近開いたフォルダ（新しい順、30件まで）。履歴とツリーの「最近使ったフォルダ」
    ''' </summary>
    Private プラ_最近使ったフォルダ As New List(Of String)

#Region "表示"
    ''' <summary>
    ''' フォルダの中（サブフォルダ、保存された順の写真、その他のファイル）をタイルにして Pn1 に並べる。
    ''' 別のフォルダに移るときは、いまのフォルダを戻るリストに入れる（戻るでは入れない）
    ''' </summary>
    Public Sub PictLoad(フォルダパス As String, Optional 戻るリストに入れる As Boolean = True)
        ' A missing folder stops the load before any state changes, so the history, address bar
        ' and tiles still show the previous folder.
        If 判定_フォルダは存在します(フォルダパス) = False Then
            MsgBox("フォルダが見つかりません" & vbCrLf & フォルダパス)
            Exit Sub
        End If
        フォルダパス = フォルダパス整形(フォルダパス)

        ' The current folder is pushed only on a forward move to a different folder. The first
        ' load (empty current folder), back moves (False) and reloading the same folder push
        ' nothing. Only a push clears the forward target.
        If 戻るリストに入れる AndAlso プラ_表示中フォルダ <> "" AndAlso 判定フォルダパス比較(プラ_表示中フォルダ, フォルダパス) = False Then
            プラ_戻るフォルダリスト.Add(プラ_表示中フォルダ)
            プラ_次のフォルダ = ""
        End If
        プラ_表示中フォルダ = フォルダパス
        設定.Default.dir現在 = フォルダパス
        追記(プラ_最近使ったフォルダ, フォルダパス)
        アドレスバー.Items.Clear()
        アドレスバー.Items.AddRange(プラ_最近使ったフォルダ.ToArray)
        アドレスバー.Text = フォルダパス
        履歴ボタン更新()

        モジュ_重複実行チェック用時間文字列 = DateTimeOffset.Now.ToString("mmssfff")
        ' The stamp goes to the module field and to a local copy. A later PictLoad overwrites the
        ' field, and the background steps below receive this copy to compare against it.
        Dim 今回 As String = モジュ_重複実行チェック用時間文字列
        Cursor.Current = Cursors.WaitCursor

        プラ_サムネイルのカタログ要素 = New カタログ要素クラス
        プラ_サムネイルのカタログ要素.読込(フォルダパス)

        ' Layout is suspended while old tiles are removed and new ones added, so Pn1 lays out once
        ' at ResumeLayout.
        Pn1.SuspendLayout()
        ' ToList copies the tiles before removing, because removing from Pn1.Controls while
        ' enumerating it would change the collection being iterated. Only MiniPict children are
        ' removed and disposed.
        For Each 古い As MiniPict In Pn1.Controls.OfType(Of MiniPict).ToList
            Pn1.Controls.Remove(古い)
            古い.Dispose()
        Next
        ' The scroll is reset before placement, because パネル配置 adds AutoScrollPosition to every
        ' tile location.
        Pn1.AutoScrollPosition = New Point(0, 0)
        プラ_メインタイルズ = New タイルズ
        With プラ_サムネイルのカタログ要素
            ' Tiles are created in this order: the four name lists joined, then photos in saved
            ' order, then other files. パネル配置 places them in the same order.
            For Each 名前 As String In .アルバム配列.Concat(.親フォルダ配列).Concat(.子フォルダ配列).Concat(.フォルダ配列)
                タイル追加(Path.Combine(フォルダパス, 名前), False)
            Next
            For Each 要素 As カタログ保存要素型 In .写真順配列
                タイル追加(Path.Combine(フォルダパス, 要素.ファイル名), True)
            Next
            For Each 名前 As String In .その他配列
                タイル追加(Path.Combine(フォルダパス, 名前), False)
            Next
        End With
        パネル配置()
        Pn1.ResumeLayout()

        枚数BOX.Text = "（写真" & プラ_サムネイルのカタログ要素.写真順配列.Count & "枚）"
        '初回の案内は写真のあるフォルダを開いたら消す（データ保存オフの警告は残す）
        If プラ_サムネイルのカタログ要素.写真順配列.Count > 0 AndAlso Not 設定.Default.設定ファイルを生成しない Then PN起動時.Visible = False
        表示更新メニューボタン更新()
        ' The cursor returns to default here, before the slower thumbnail and text steps.
        Cursor.Current = Cursors.Default

        'サムネイルと文字は後から（別のフォルダを開いたらやめる）。進み具合は Timer1 が通知バー2に出す
        SyncLock 変数のロックに必要なダミーオブジェクト時間
            進捗状況通知用変数 = 0
            進捗状況通知用分母 = プラ_サムネイルのカタログ要素.写真順配列.Count * 2
        End SyncLock
        ' The denominator allows two ticks per photo for the two thumbnail steps given 一枚進める. For
        ' example, 10 photos give 20.
        Timer1.Start()
        ' The increment takes the same lock object as the reset above, so a reset and an increment
        ' never interleave.
        Dim 一枚進める As Action = Sub()
                                  SyncLock 変数のロックに必要なダミーオブジェクト時間
                                      進捗状況通知用変数 += 1
                                  End SyncLock
                              End Sub
        プラ_メインタイルズ.低画質サムネイルに更新(今回, 一枚進める)
        プラ_メインタイルズ.図形読込(今回)
        プラ_メインタイルズ.写真の情報を更新(今回)
        プラ_メインタイルズ.豆図読込(今回)
        プラ_メインタイルズ.高画質サムネイルに更新(今回, 一枚進める)
        ' Only the call whose stamp is still current stops Timer1 and hides the bar. If another
        ' PictLoad started meanwhile, that newer call owns them.
        If 今回 = モジュ_重複実行チェック用時間文字列 Then
            モジュ_重複実行チェック用時間文字列 = ""
            Timer1.Stop()
            通知バー2.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' フルパスにして末尾の区切りを除く（ドライブの最上位はそのまま）
    ''' </summary>
    Private Function フォルダパス整形(フォルダパス As String) As String
        ' GetFullPath makes the path absolute, and the length test protects the root. For example,
        ' "C:\" is as long as its root and stays "C:\", while "C:\photos\" is longer than 3 and
        ' becomes "C:\photos".
        Dim 結果 As String = Path.GetFullPath(フォルダパス)
        If 結果.Length > Path.GetPathRoot(結果).Length Then
            結果 = 結果.TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar)
        End If
        Return 結果
    End Function

    ''' <summary>
    ''' 写真の幅 サム基準サイズ0 で、文字欄は写真の右
    ''' </summary>
    Private Sub タイル追加(パス As String, 写真です As Boolean)
        Dim タイル As New MiniPict
        タイル.親フォーム = 1
        タイル.コントロール配置(7, サム基準サイズ0)
        タイル.Setファイル(パス, 写真です)
        表示内容をタイルに反映(タイル)
        ' Every tile routes its events to the same form handlers, which find the tile through
        ' sender.
        AddHandler タイル.LBマウスクリック, AddressOf タイルクリック
        AddHandler タイル.LBダブルクリック, AddressOf タイルダブルクリック
        AddHandler タイル.LB右クリック, AddressOf タイル右クリック
        AddHandler タイル.TXゲットフォーカス, AddressOf タイルゲットフォーカス
        AddHandler タイル.LBマウスダウン, AddressOf タイルマウスダウン
        AddHandler タイル.LBマウスムーブ, AddressOf タイルマウスムーブ
        AddHandler タイル.LBドラッグオーバー, AddressOf タイルドラッグオーバー
        AddHandler タイル.LBドラッグドロップ, AddressOf タイルドラッグドロップ
        プラ_メインタイルズ.Add(タイル)
        ' The tile joins both プラ_メインタイルズ, which sets layout order, and Pn1.Controls. パネル配置 skips
        ' tiles missing from either.
        Pn1.Controls.Add(タイル)
    End Sub

    ''' <summary>
    ''' タイルを並べる　ヨコ並べ：左から右へ Pn1 の幅で折り返す　タテ並べ：上から下へ Pn1 の高さで折り返す
    ''' タテ段組：上から下へ段の数ずつ並べて次の列へ（サム並べ方）
    ''' </summary>
    Public Sub パネル配置()
        ' Resize can fire before any folder has loaded, when there is no tile collection yet.
        If IsNothing(プラ_メインタイルズ) Then Exit Sub
        Dim 左 As Integer = サム間隔
        Dim 上 As Integer = サム間隔
        Dim 列の幅 As Integer = 0
        Dim 行の高さ As Integer = 0
        ' 段目 counts the tiles in the current column and is used only when サム並べ方 is greater than 1.
        Dim 段目 As Integer = 0

        Pn1.SuspendLayout()
        For Each タイル As MiniPict In プラ_メインタイルズ
            If タイル.IsDisposed OrElse Pn1.Controls.Contains(タイル) = False Then Continue For
            ' A tile with an empty path is hidden and takes no place in the layout.
            If タイル.Fパス = "" Then
                タイル.Visible = False
                Continue For
            End If
            ' In mode 0 a row wraps when the tile would cross the right edge, but never for the
            ' first tile of a row, so an over-wide tile is still placed. For example, with spacing
            ' 5, width 300 and tiles 100 wide, tiles sit at 5 and 110, and the third would end at
            ' 315, so it wraps. Mode 1 wraps columns by height, and modes above 1 wrap after that
            ' many tiles.
            If サム並べ方 = 0 Then
                If 左 > サム間隔 AndAlso 左 + タイル.Width > Pn1.ClientSize.Width Then
                    左 = サム間隔
                    上 += 行の高さ + サム間隔
                    行の高さ = 0
                End If
            ElseIf (サム並べ方 = 1 AndAlso 上 > サム間隔 AndAlso 上 + タイル.Height > Pn1.ClientSize.Height) OrElse
                   (サム並べ方 > 1 AndAlso 段目 = サム並べ方) Then
                上 = サム間隔
                左 += 列の幅 + サム間隔
                列の幅 = 0
                段目 = 0
            End If
            タイル.Location = New Point(左 + Pn1.AutoScrollPosition.X, 上 + Pn1.AutoScrollPosition.Y)
            ' AutoScrollPosition is zero or negative, so adding it keeps locations right while
            ' scrolled. After placing a tile, the code advances along the row or column and keeps
            ' the tallest or widest tile as the step to the next line.
            If サム並べ方 = 0 Then
                左 += タイル.Width + サム間隔
                行の高さ = Math.Max(行の高さ, タイル.Height)
            Else
                上 += タイル.Height + サム間隔
                列の幅 = Math.Max(列の幅, タイル.Width)
                段目 += 1
            End If
        Next
        Pn1.ResumeLayout()
    End Sub

    ''' <summary>
    ''' いまのフォルダとツリーを読み直す
    ''' </summary>
    Public Sub 最新の情報に更新()
        ' The tree is refreshed first, then the saved current folder is reloaded. Because it is
        ' the same folder, nothing is pushed to the back list.
        TV更新()
        PictLoad(設定.Default.dir現在)
    End Sub

    Private Sub 更新ボタン_Click(sender As Object, e As EventArgs) Handles 更新ボタン.Click
        最新の情報に更新()
    End Sub

    Private Sub Pn1_Resize(sender As Object, e As EventArgs) Handles Pn1.Resize, 上バーメイン中.Resize
        パネル配置()
    End Sub
#End Region

#Region "タイルの操作"
    ''' <summary>
    ''' 左ボタンだけ：Ctrl（または複数選択モード）は切り替え、Shift は範囲、それ以外はそのタイルだけ選択
    ''' </summary>
    Private Sub タイルクリック(sender As Object, e As MouseEventArgs)
        ' The point recorded by Pn1_MouseDown is cleared on every click, whatever the button.
        mouseDownPoint = Point.Empty
        If e.Button <> MouseButtons.Left Then Exit Sub
        Dim タイル As MiniPict = CType(sender, MiniPict)
        ' Shift is tested first, so Shift with Ctrl selects a range rather than toggling.
        Dim 切り替え As Boolean = (Control.ModifierKeys And Keys.Control) = Keys.Control Or 設定.Default.複数選択モード
        If (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
            プラ_メインタイルズ.シフト押しながらクリック(タイル.F名)
        ElseIf 切り替え Then
            タイル.タイル選択切り替え()
        Else
            プラ_メインタイルズ.サムネイルすべて選択解除()
            タイル.タイル選択()
        End If
        Pn1.Focus()
    End Sub

    Private Sub タイルゲットフォーカス(sender As Object, e As EventArgs)
        Dim タイル As MiniPict = CType(sender, MiniPict)
        ' Focusing an already selected tile keeps the whole multi-selection. Focusing any other
        ' tile selects only that tile.
        If タイル.枠.Checked = False Then
            プラ_メインタイルズ.サムネイルすべて選択解除()
            タイル.タイル選択()
        End If
    End Sub

    ''' <summary>
    ''' フォルダは開く、写真は大きく見る、その他のファイルはデスクトップで開く
    ''' </summary>
    Private Sub タイルダブルクリック(sender As Object, e As MouseEventArgs)
        Dim タイル As MiniPict = CType(sender, MiniPict)
        ' JPG is tested before folder existence. A folder double-click goes through PictLoad and
        ' so pushes the current folder to the back list.
        If タイル.JPGです Then
            プラ_メインタイルズ.サムネイルすべて選択解除()
            タイル.タイル選択()
            写真を見る()
        ElseIf Directory.Exists(タイル.Fパス) Then
            PictLoad(タイル.Fパス)
        Else
            デスクトップで開く(タイル.Fパス)
        End If
    End Sub

    ''' <summary>
    ''' 選んでいないタイルならそれだけを選んでから、写真・フォルダ・その他のメニューを出す
    ''' </summary>
    Private Sub タイル右クリック(sender As Object, e As MouseEventArgs)
        Dim タイル As MiniPict = CType(sender, MiniPict)
        ' Right-clicking a tile that is already selected keeps the whole selection, so the menu
        ' acts on all selected tiles.
        If タイル.枠.Checked = False Then
            プラ_メインタイルズ.サムネイルすべて選択解除()
            タイル.タイル選択()
        End If
        プラ_CMS呼び出しタイル = タイル
        ' The clicked tile is stored before the menu opens, so menu handlers can read it. The
        ' folder flag is set only on the folder branch.
        If タイル.JPGです Then
            CMSサム.Show(Cursor.Position)
        ElseIf Directory.Exists(タイル.Fパス) Then
            プラ_CMSフォルダがミニピクトから呼び出されました = True
            CMSフォルダ.Show(Cursor.Position)
        Else
            CMSその他.Show(Cursor.Position)
        End If
    End Sub

    Private Sub Pn1_Click(sender As Object, e As EventArgs) Handles Pn1.Click
        ' Clicking empty panel space can happen before any load, when the collection is Nothing.
        If IsNothing(プラ_メインタイルズ) = False Then プラ_メインタイルズ.サムネイルすべて選択解除()
        Pn1.Focus()
    End Sub

    Private Sub Pn1_MouseDown(sender As Object, e As MouseEventArgs) Handles Pn1.MouseDown
        mouseDownPoint = e.Location
        Pn1.Focus()
    End Sub

    ''' <summary>
    ''' タイルの外に出たり、ツールバーを押したりしたら、やりかけのドラッグを終える
    ''' </summary>
    Private Sub ドラッグ終了(sender As Object, e As EventArgs) Handles Pn1.Leave, 上バーヘルプバー.MouseDown, 上バーメイン上.MouseDown, 上バーメイン中.MouseDown, SB1.MouseDown
        MINIPICTのドラッグドロップ関係のフラグ全部初期化()
    End Sub
#End Region

#Region "クイック仕分けボタン"
    ''' <summary>
    ''' The second argument is the literal processing mode passed on to PXPで複数ファイル移動.
    ''' </summary>
    Private Sub クイックで選択ファイル移動が押された(コピー先パス As String)
        クイックで選択ファイル移動コピー(コピー先パス, "移動")
    End Sub

    Private Sub クイックで選択ファイルコピーが押された(コピー先パス As String)
        クイックで選択ファイル移動コピー(コピー先パス, "コピー")
    End Sub

    ''' <summary>
    ''' 選択中の写真をクイックフォルダに移す（Ctrl ならコピー）。初めてのときは説明を出す
    ''' </summary>
    Public Sub クイックで選択ファイル移動コピー(コピー先パス As String, 処理方法 As String)
        ' The list holds the full paths of selected JPG tiles, whatever their mark.
        Dim リスト As List(Of String) = プラ_メインタイルズ.各種リスト取得(タイルズ.名orパス.Fパス, タイルズ.ファフォJPG.JPG, タイルズ.選択必要.選択中, タイルズ.赤緑未.全て)
        ' The checks run in order, and each failure shows a message and returns before any file is
        ' touched.
        If リスト.Count < 1 Then
            MsgBox("写真が選択されていません")
            Exit Sub
        End If
        If 判定_フォルダは存在します(コピー先パス) = False Then
            MsgBox("クイックフォルダが見つかりません" & vbCrLf & コピー先パス)
            Exit Sub
        End If
        ' The destination is compared with the current folder, because the selected photos come
        ' from it.
        If 判定フォルダパス比較(コピー先パス, 設定.Default.dir現在) Then
            MsgBox("移動先と移動元が同じです")
            Exit Sub
        End If
        ' The confirmation dialog appears only while 確認8 is False. Any result other than OK
        ' cancels.
        If 設定.Default.確認8 = False Then
            If New 確認ダイアログ(8).ShowDialog() <> DialogResult.OK Then Exit Sub
        End If

        PXPで複数ファイル移動(リスト, コピー先パス, 処理方法)
        ' The same folder is reloaded so moved files disappear. Because it is the same folder, the
        ' back list is untouched.
        PictLoad(設定.Default.dir現在)

        はじめての説明(7)
    End Sub
#End Region

#Region "ボタンの表示"
    ''' <summary>
    ''' 設定に合わせてチェックや戻る進むボタン、ここに戻る旗、保存形式の表示をそろえる
    ''' </summary>
    Public Sub 表示更新メニューボタン更新()
        CH設定作らない.Checked = 設定.Default.設定ファイルを生成しない
        Ch設定を隠しファイル.Checked = 設定.Default.設定ファイルを隠す
        Chツリー展開.Checked = 設定.Default.ドラッグオーバーでツリー反応する
        Chコピペ上書き.Checked = モジュ_コピペ追記する
        設定ファイル選択モードToolStripMenuItem.Checked = 設定.Default.複数選択モード
        T自動回転.Checked = 設定.Default.自動回転
        TSBヒント設定作らない.Visible = 設定.Default.設定ファイルを生成しない

        ' Value 1 and value 3 have their own labels, and any other value shows the text mode
        ' label.
        Select Case 設定.Default.コメント記録方式
            Case 1 : 保存形式.Text = "ﾌﾟﾛﾊﾟﾃｨ方式"
            Case 3 : 保存形式.Text = "EXIF方式"
            Case Else : 保存形式.Text = "ﾃｷｽﾄ方式"
        End Select

        ' The back buttons are enabled only when the list exists and has entries. The forward
        ' buttons depend on a non-empty next folder.
        Dim 戻れる As Boolean = IsNothing(プラ_戻るフォルダリスト) = False AndAlso プラ_戻るフォルダリスト.Count > 0
        TSB2元に戻す.Enabled = 戻れる
        ノーマルBTN安藤安藤.Enabled = 戻れる
        TSB3やり直し.Enabled = プラ_次のフォルダ <> ""
        ノーマルBTN安藤里道.Enabled = プラ_次のフォルダ <> ""
        ' "Up" is disabled when 親フォルダ returns an empty string for the current folder.
        TSB4フォルダ上へ.Enabled = 親フォルダ(設定.Default.dir現在) <> ""

        For 番号 As Integer = 1 To 4
            戻るポイント更新(番号)
        Next
    End Sub

    ''' <summary>
    ''' 履歴ボタンのドロップダウン（最近開いたフォルダ）
    ''' </summary>
    Private Sub 履歴ボタン更新()
        ノーマルBTN履歴.DropDownItems.Clear()
        ' The drop-down is rebuilt from scratch on each call, in the order of プラ_最近使ったフォルダ.
        For Each パス As String In プラ_最近使ったフォルダ
            Dim 項目 As New ToolStripMenuItem(パス)
            ' The handler reads the path back from the item text and opens it through PictLoad,
            ' which pushes the current folder to the back list.
            AddHandler 項目.Click, Sub(s, ev) PictLoad(CType(s, ToolStripMenuItem).Text)
            ノーマルBTN履歴.DropDownItems.Add(項目)
        Next
    End Sub

    Public Sub 無効化()
        標準.無効化(Me)
    End Sub

    Public Sub 有効化()
        標準.有効化(Me)
    End Sub
#End Region

End Class
