Partial Public Class FmMain

#Region "サムネイルの表示状態"
    ''' <summary>
    ''' サムネイルの表示内容　2:写真だけ　3:写真と文字欄　4:詳細表示（表示Btn2～4 の番号）
    ''' </summary>
    Private サム表示内容 As Integer = 3

    ''' <summary>
    ''' 写真の並べ方　0:ヨコ並べ　1:タテ並べ　2,3,4,6:タテ段組（段の数、段組用マスクを使う）
    ''' </summary>
    Private サム並べ方 As Integer = 0

    ''' <summary>
    ''' タイル同士とパネル左端の間隔（パネル配置もこの間隔で並べる）
    ''' </summary>
    Private Const サム間隔 As Integer = 6

    ''' <summary>
    ''' 写真だけ：文字欄を隠してタイルを写真の幅にする　詳細表示：写真にファイル名・日時・大きさを出す
    ''' （詳細の欄のクリック、右クリック、ダブルクリック、ドラッグは写真と同じ）
    ''' </summary>
    Private Sub 表示内容をタイルに反映(タイル As MiniPict)
        ' Mode 2 hides both text boxes and sets the width to LB1.Right + LB1.Left, giving the same
        ' margin on the right as on the left. For example, LB1 at Left 4 and 160 wide gives a tile
        ' 168 wide.
        If サム表示内容 = 2 Then
            タイル.TXタイトル.Visible = False
            タイル.TXコメント.Visible = False
            タイル.Width = タイル.LB1.Right + タイル.LB1.Left
        ElseIf サム表示内容 = 4 AndAlso IO.File.Exists(タイル.Fパス) Then
            Dim 情報 As New IO.FileInfo(タイル.Fパス)
            ' The size is shown in whole kilobytes by integer division, so 2,500 bytes shows as "2
            ' KB".
            Dim 詳細 As New Label With {.Dock = DockStyle.Bottom, .AutoSize = True, .BackColor = Color.White,
                                    .Text = 情報.Name & vbCrLf & 情報.LastWriteTime.ToString("yyyy/MM/dd HH:mm") & vbCrLf & (情報.Length \ 1024) & " KB"}
            ' The label lies over the photo, so its mouse events are passed to the tile's handlers
            ' with the tile itself. Right-click is handled on MouseUp, and only for the right
            ' button.
            AddHandler 詳細.MouseClick, Sub(s, a) タイルクリック(タイル, a)
            AddHandler 詳細.MouseDoubleClick, Sub(s, a) タイルダブルクリック(タイル, a)
            AddHandler 詳細.MouseUp, Sub(s, a) If a.Button = MouseButtons.Right Then タイル右クリック(タイル, a)
            AddHandler 詳細.MouseDown, Sub(s, a) タイルマウスダウン(タイル, a)
            AddHandler 詳細.MouseMove, Sub(s, a) タイルマウスムーブ(タイル, a)
            タイル.LB1.Controls.Add(詳細)
        End If
    End Sub
#End Region

#Region "大きさ"
    ''' <summary>
    ''' All six size buttons go through サムネイルの大きさを変える with their preset width.
    ''' </summary>
    Private Sub サイズBTN1_Click(sender As Object, e As EventArgs) Handles サイズBTN1.Click
        サムネイルの大きさを変える(サム基準サイズ1)
    End Sub

    Private Sub サイズBTN2_Click(sender As Object, e As EventArgs) Handles サイズBTN2.Click
        サムネイルの大きさを変える(サム基準サイズ2)
    End Sub

    Private Sub サイズBTN3_Click(sender As Object, e As EventArgs) Handles サイズBTN3.Click
        サムネイルの大きさを変える(サム基準サイズ3)
    End Sub

    Private Sub サイズBTN4_Click(sender As Object, e As EventArgs) Handles サイズBTN4.Click
        サムネイルの大きさを変える(サム基準サイズ4)
    End Sub

    Private Sub サイズBTN5_Click(sender As Object, e As EventArgs) Handles サイズBTN5.Click
        サムネイルの大きさを変える(サム基準サイズ5)
    End Sub

    Private Sub サイズBTN6_Click(sender As Object, e As EventArgs) Handles サイズBTN6.Click
        サムネイルの大きさを変える(サム基準サイズ6)
    End Sub

    ''' <summary>
    ''' 写真の横幅を変えて、今のフォルダを読み直す
    ''' </summary>
    Private Sub サムネイルの大きさを変える(写真幅 As Integer)
        サム基準サイズ0 = 写真幅
        ' The folder is reloaded so the tiles are built again at the new width.
        PictLoad(設定.Default.dir現在)
    End Sub

    ''' <summary>
    ''' 写真が横にちょうど 枚数 枚並ぶ大きさにする（1:画面いっぱい　2～4:画面分割）
    ''' 縦のスクロールバーが出ても並びが変わらないよう、その幅を除く。いちばん小さいボタンの大きさより小さくはしない
    ''' </summary>
    Public Sub 写真をウインドウ幅に合わす(枚数 As Integer)
        ' Example: a client width of 1000 minus 6 gives 994. With no scrollbar showing,
        ' subtracting a 17-pixel bar gives 977. For 2 photos, 977\2 = 488, and subtracting 6 and a
        ' non-photo width of 40 gives 442.
        Dim 有効幅 As Integer = Pn1.ClientSize.Width - サム間隔
        ' Reserving the scrollbar width now keeps the same number of photos per row once enough
        ' tiles make the bar appear.
        If Pn1.VerticalScroll.Visible = False Then 有効幅 -= SystemInformation.VerticalScrollBarWidth
        ' The result is then kept no smaller than サム基準サイズ1.
        Dim 写真幅 As Integer = 有効幅 \ 枚数 - サム間隔 - タイルの写真以外の幅()
        サムネイルの大きさを変える(Math.Max(写真幅, サム基準サイズ1))
    End Sub

    ''' <summary>
    ''' タイルの横幅のうち写真でない分（文字欄と余白）。並んでいるタイルで測り、なければ見本のタイルで測る
    ''' </summary>
    Private Function タイルの写真以外の幅() As Integer
        ' Only the first tile in the current view is measured.
        If プラ_メインタイルズ IsNot Nothing AndAlso プラ_メインタイルズ.Count > 0 Then
            Return プラ_メインタイルズ(0).Width - プラ_メインタイルズ(0).LB1.Width
        End If
        ' With no tiles, a throwaway MiniPict is laid out at the smallest preset size, measured,
        ' and disposed by Using.
        Using 見本 As New MiniPict With {.親フォーム = 1}
            見本.コントロール配置(7, サム基準サイズ1)
            Return 見本.Width - 見本.LB1.Width
        End Using
    End Function
#End Region

#Region "表示内容と並べ方"
    Private Sub 表示Btn2_Click(sender As Object, e As EventArgs) Handles 表示Btn2.Click
        サムネイルの表示内容を変える(2)
    End Sub

    Private Sub 表示Btn3_Click(sender As Object, e As EventArgs) Handles 表示Btn3.Click
        サムネイルの表示内容を変える(3)
    End Sub

    Private Sub 表示Btn4_Click(sender As Object, e As EventArgs) Handles 表示Btn4.Click
        サムネイルの表示内容を変える(4)
    End Sub

    ''' <summary>
    ''' タイルの作りが変わるので、今のフォルダを読み直す
    ''' </summary>
    Private Sub サムネイルの表示内容を変える(表示内容 As Integer)
        サム表示内容 = 表示内容
        ' The folder is reloaded because the tiles are built differently for each display mode.
        PictLoad(設定.Default.dir現在)
    End Sub

    ''' <summary>
    ''' 写真の向きの情報で回して表示する（出力と印刷も同じ設定を見る）
    ''' </summary>
    Private Sub T自動回転_Click(sender As Object, e As EventArgs) Handles T自動回転.Click
        設定.Default.自動回転 = Not 設定.Default.自動回転
        PictLoad(設定.Default.dir現在)
    End Sub

    'ヨコ並べ表示
    Private Sub ToolStripMenuItem28_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem28.Click
        写真の並べ方を変える(0)
    End Sub

    'タテ並べ表示
    Private Sub ToolStripMenuItem23_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem23.Click
        写真の並べ方を変える(1)
    End Sub

    'タテ2段組表示
    Private Sub ToolStripMenuItem24_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem24.Click
        写真の並べ方を変える(2)
    End Sub

    'タテ3段組表示
    Private Sub ToolStripMenuItem25_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem25.Click
        写真の並べ方を変える(3)
    End Sub

    'タテ4段組表示
    Private Sub ToolStripMenuItem26_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem26.Click
        写真の並べ方を変える(4)
    End Sub

    'タテ6段組表示
    Private Sub ToolStripMenuItem27_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem27.Click
        写真の並べ方を変える(6)
    End Sub

    ''' <summary>
    ''' タイルはそのままで、置き場所だけ変える
    ''' </summary>
    Private Sub 写真の並べ方を変える(並べ方 As Integer)
        サム並べ方 = 並べ方
        パネル配置()
    End Sub
#End Region

#Region "選択"
    Private Sub 全写真を選択ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 全写真を選択ToolStripMenuItem.Click
        目印で写真を選択(タイルズ.赤緑未.全て)
    End Sub

    Private Sub みどりチェックを選択ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles みどりチェックを選択ToolStripMenuItem.Click
        目印で写真を選択(タイルズ.赤緑未.緑)
    End Sub

    Private Sub 赤チェックを選択ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 赤チェックを選択ToolStripMenuItem.Click
        目印で写真を選択(タイルズ.赤緑未.赤)
    End Sub

    Private Sub 未チェックを選択ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 未チェックを選択ToolStripMenuItem.Click
        目印で写真を選択(タイルズ.赤緑未.未)
    End Sub

    ''' <summary>
    ''' 目印の合う写真だけを選択する（フォルダと他の写真は選択を外す）
    ''' </summary>
    Private Sub 目印で写真を選択(目印 As タイルズ.赤緑未)
        プラ_メインタイルズ.選択ファイルを再選択(プラ_メインタイルズ.各種リスト取得(タイルズ.名orパス.F名, タイルズ.ファフォJPG.JPG, タイルズ.選択必要.全て, 目印))
        ' Focus goes back to the panel, where Pn1_KeyDown handles the shortcut keys.
        Pn1.Focus()
    End Sub

    ''' <summary>
    ''' 選択していない写真を選択し、選択していたものは外す
    ''' </summary>
    Private Sub 現在の選択外を選択ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 現在の選択外を選択ToolStripMenuItem.Click
        ' The new selection is all JPG names minus the selected ones. Except also drops duplicate
        ' names.
        Dim 全部 As List(Of String) = プラ_メインタイルズ.各種リスト取得(タイルズ.名orパス.F名, タイルズ.ファフォJPG.JPG, タイルズ.選択必要.全て, タイルズ.赤緑未.全て)
        Dim 選択中 As List(Of String) = プラ_メインタイルズ.各種リスト取得(タイルズ.名orパス.F名, タイルズ.ファフォJPG.JPG, タイルズ.選択必要.選択中, タイルズ.赤緑未.全て)
        プラ_メインタイルズ.選択ファイルを再選択(全部.Except(選択中).ToList)
        Pn1.Focus()
    End Sub

    Public Sub オンオフ切替_複数選択モード()
        切替コマンド選択を複数にする()
    End Sub

    ''' <summary>
    ''' タイルのドラッグ途中の状態と、受け入れ先の色を消す
    ''' </summary>
    Public Sub MINIPICTのドラッグドロップ関係のフラグ全部初期化()
        ' Clears both drag flags and the stored mouse-down point, and ends the tiles' drag
        ' selection when tiles exist.
        minipictドロップ用フラグ_タイルドラッグ中 = False
        並べ替え用フラグ_タイルドラッグ中 = False
        mouseDownPoint = Point.Empty
        If プラ_メインタイルズ IsNot Nothing Then
            プラ_メインタイルズ.サムネイルドラッグ選択解除()
        End If
    End Sub
#End Region

#Region "右クリックメニュー"
    ''' <summary>
    ''' クイック仕分けに、登録したフォルダを並べる
    ''' </summary>
    Private Sub CMSサム_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles CMSサム.Opening
        ' Any drag state is reset first whenever the menu opens.
        MINIPICTのドラッグドロップ関係のフラグ全部初期化()
        ' The items are rebuilt on every opening, so the menu always matches the current
        ' quick-folder list. Each item keeps its folder path in Tag, which the click handler reads
        ' back.
        CMSサム_クイックボタン.DropDownItems.Clear()
        If IsNothing(設定.Default.クイックフォルダリスト) Then Exit Sub
        For Each ノード As クイックフォルダノード In 設定.Default.クイックフォルダリスト
            Dim 項目 As New ToolStripMenuItem(ノード.読み名)
            項目.ToolTipText = ノード.パス & vbCrLf & "Ctrlキーを押しながらでコピー"
            項目.Tag = ノード.パス
            AddHandler 項目.Click, AddressOf CMSサム_クイック項目_Click
            CMSサム_クイックボタン.DropDownItems.Add(項目)
        Next
    End Sub

    ''' <summary>
    ''' 選択中の写真をそのフォルダに移す（Ctrl ならコピー）
    ''' </summary>
    Private Sub CMSサム_クイック項目_Click(sender As Object, e As EventArgs)
        Dim 処理方法 As String = "移動"
        ' The modifier keys are read at click time: Ctrl held means copy, otherwise move.
        If (Control.ModifierKeys And Keys.Control) = Keys.Control Then 処理方法 = "コピー"
        クイックで選択ファイル移動コピー(CStr(CType(sender, ToolStripMenuItem).Tag), 処理方法)
    End Sub

    ''' <summary>
    ''' ファイルを貼り付けは、クリップボードにファイルがあるときだけ押せる
    ''' </summary>
    Private Sub CMS右パネル_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles CMS右パネル.Opening
        MINIPICTのドラッグドロップ関係のフラグ全部初期化()
        CMS右パネル_ファイル貼り付け.Enabled = Clipboard.ContainsFileDropList()
    End Sub
#End Region

#Region "キー操作"
    Private Sub Pn1_KeyDown(sender As Object, e As KeyEventArgs) Handles Pn1.KeyDown
        ' With Ctrl held, A, Q, W, E and D call the select-all and copy/paste commands. Without
        ' Ctrl, F2 renames a folder and Delete removes the selection.
        If e.Control Then
            Select Case e.KeyCode
                Case Keys.A
                    コマンド全て選択()
                Case Keys.Q
                    コピペコマンドコピー両方()
                Case Keys.W
                    コピペコマンド貼付両方()
                Case Keys.E
                    コピペコマンド貼付タイトル()
                Case Keys.D
                    コピペコマンド貼付コメント()
            End Select
        Else
            Select Case e.KeyCode
                Case Keys.F2
                    選択フォルダの名前の変更()
                Case Keys.Delete
                    選択タイルの削除()
            End Select
        End If
    End Sub

    ''' <summary>
    ''' 選択中のフォルダがひとつなら、そのタイルの右クリックメニューの「フォルダ名の変更」を実行する
    ''' </summary>
    Private Sub 選択フォルダの名前の変更()
        ' Renaming runs only when exactly one folder tile is selected.
        Dim フォルダ As List(Of String) = プラ_メインタイルズ.各種リスト取得(タイルズ.名orパス.Fパス, タイルズ.ファフォJPG.フォ, タイルズ.選択必要.選択中, タイルズ.赤緑未.全て)
        If フォルダ.Count <> 1 Then Exit Sub
        プラ_CMS呼び出しタイル = プラ_メインタイルズ.Find(Function(タイル) タイル.Fパス = フォルダ(0))
        プラ_CMSフォルダがミニピクトから呼び出されました = True
        ' The tile and the flag are set just as a right-click on the tile would set them, so the
        ' rename handler sees the same state.
        CMSフォルダ_名前の変更btn.PerformClick()
    End Sub

    ''' <summary>
    ''' 選択中の写真とフォルダをボツ箱に移す
    ''' </summary>
    Private Sub 選択タイルの削除()
        ' Selected photos and selected folders are combined into one list of full paths for
        ' PXP上で削除処理する.
        Dim lst As List(Of String) = プラ_メインタイルズ.各種リスト取得(タイルズ.名orパス.Fパス, タイルズ.ファフォJPG.JPG, タイルズ.選択必要.選択中, タイルズ.赤緑未.全て)
        lst.AddRange(プラ_メインタイルズ.各種リスト取得(タイルズ.名orパス.Fパス, タイルズ.ファフォJPG.フォ, タイルズ.選択必要.選択中, タイルズ.赤緑未.全て))
        PXP上で削除処理する(lst)
    End Sub
#End Region

#Region "段組用マスク（段組のとき Pn1 に重なるラベル。Pn1 と同じに扱う）"
    ''' <summary>
    ''' The mask lies over Pn1 in column layouts, so each of its events is passed to the matching
    ''' Pn1 handler as if Pn1 had received it.
    ''' </summary>
    Private Sub 段組用マスク_Click(sender As Object, e As EventArgs) Handles 段組用マスク.Click
        Pn1_Click(Pn1, e)
    End Sub

    Private Sub 段組用マスク_MouseDown(sender As Object, e As MouseEventArgs) Handles 段組用マスク.MouseDown
        ' Mouse coordinates are converted from the mask to Pn1 through screen coordinates, because
        ' the two controls have different origins.
        Dim 位置 As Point = Pn1.PointToClient(段組用マスク.PointToScreen(e.Location))
        Pn1_MouseDown(Pn1, New MouseEventArgs(e.Button, e.Clicks, 位置.X, 位置.Y, e.Delta))
    End Sub

    Private Sub 段組用マスク_DragOver(sender As Object, e As DragEventArgs) Handles 段組用マスク.DragOver
        Pn1_DragOver(Pn1, e)
    End Sub

    Private Sub 段組用マスク_DragDrop(sender As Object, e As DragEventArgs) Handles 段組用マスク.DragDrop
        Pn1_DragDrop(Pn1, e)
    End Sub
#End Region

End Class
