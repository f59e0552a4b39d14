Imports System.IO

''' <summary>
''' メイン画面のフォルダツリー、戻る・進む・上へ、アドレスバー、左右パネルの開閉と幅、ツールバー
''' </summary>
Partial Public Class FmMain

    ''' <summary>
    ''' Both flags start False, so each panel counts as open at startup. Each toggle method flips
    ''' its flag first and then derives every visibility setting from the new value.
    ''' </summary>
    Private プラ_左パネル閉じています As Boolean
    Private プラ_右パネル閉じています As Boolean
    ''' <summary>
    ''' These widths are written only when a panel closes. Because the flag starts False, the first
    ''' toggle always closes the panel, so a reopen always finds a saved width.
    ''' </summary>
    Private プラ_開いていた幅左 As Integer
    Private プラ_開いていた幅右 As Integer
    ''' <summary>
    ''' ボタンを小さくしたとき文字を消したボタン（大きくするとき戻す）
    ''' </summary>
    Private プラ_文字を消したボタン As New List(Of ToolStripItem)

    ''' <summary>
    ''' These captions are for the open state only. The closed-state captions are short arrows set
    ''' inline in the toggle methods.
    ''' </summary>
    Private Const 開閉左_開いた文字 As String = "＜＜　フォルダツリー　閉じる"
    Private Const 開閉右_開いた文字 As String = "仕分け先ツリー　閉じる　＞＞"
    ''' <summary>
    ''' This is the width of a collapsed panel. It is also the lower bound that ドラッグ後の幅 enforces
    ''' while a bar is dragged.
    ''' </summary>
    Private Const 閉じたパネルの幅 As Integer = 48

#Region "フォルダツリー"
    ''' <summary>
    ''' 左ツリーは フォルダ・お気に入り・アルバム、右ツリーは フォルダ・お気に入り・本棚（タブの順）
    ''' </summary>
    Public Sub TV更新()
        ' The tab index picks the view each tree shows. Index 0, and any other unexpected index,
        ' falls back to the folder tree built from the recent-folders list.
        Select Case TC1.SelectedIndex
            Case 1 : EV1.お気に入りツリー表示()
            Case 2 : EV1.アルバムツリー表示()
            Case Else : EV1.フォルダツリー表示(プラ_最近使ったフォルダ)
        End Select
        ' The right side mirrors the left, except that its tab 2 shows the bookshelf tree instead
        ' of albums.
        Select Case TC2.SelectedIndex
            Case 1 : EV2.お気に入りツリー表示()
            Case 2 : EV2.本棚ツリー表示()
            Case Else : EV2.フォルダツリー表示(プラ_最近使ったフォルダ)
        End Select
    End Sub

    ''' <summary>
    ''' The view is refreshed on mouse-up, then a first-time explanation is offered for tabs 1 and
    ''' 2. The left and right album/bookshelf tabs use different numbers, and tab 0 shows none.
    ''' </summary>
    Private Sub TC1_MouseUp(sender As Object, e As MouseEventArgs) Handles TC1.MouseUp
        TV更新()
        Select Case TC1.SelectedIndex
            Case 1 : はじめての説明(17)
            Case 2 : はじめての説明(27)
        End Select
    End Sub

    Private Sub TC2_MouseUp(sender As Object, e As MouseEventArgs) Handles TC2.MouseUp
        TV更新()
        Select Case TC2.SelectedIndex
            Case 1 : はじめての説明(17)
            Case 2 : はじめての説明(18)
        End Select
    End Sub

    ''' <summary>
    ''' 設定.確認(番号) が立っていなければ 確認ダイアログ(番号) を出す
    ''' </summary>
    Private Sub はじめての説明(番号 As Integer)
        ' The setting key is built by concatenation, so 番号 17 reads the key 確認17. The dialog
        ' appears whenever that value is False.
        If CBool(設定.Default("確認" & 番号)) = False Then
            Dim 説明 As New 確認ダイアログ(番号)
            説明.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' 左クリックはそのフォルダを開く（＋－は開閉だけ）、右クリックはノードの種別のメニュー
    ''' </summary>
    Private Sub EV_Click(sender As Object, e As EventArgs) Handles EV1.Click, EV2.Click
        Dim ツリー As エクスプローラパネル = CType(sender, エクスプローラパネル)
        ' When e is not a MouseEventArgs, the cursor's current position, converted to tree
        ' coordinates, stands in for the click point, and the click is treated as a left click.
        Dim マウス As MouseEventArgs = TryCast(e, MouseEventArgs)
        Dim 位置 As Point
        Dim ボタン As MouseButtons
        If IsNothing(マウス) Then
            位置 = ツリー.PointToClient(Cursor.Position)
            ボタン = MouseButtons.Left
        Else
            位置 = マウス.Location
            ボタン = マウス.Button
        End If

        ' A right click reaches the menu even when no node is under the pointer (Node is Nothing).
        ' A left click on the +/- glyph only expands or collapses the node and does not load it.
        Dim 当たり As TreeViewHitTestInfo = ツリー.HitTest(位置)
        If ボタン = MouseButtons.Right Then
            ツリーのメニュー(ツリー, 当たり.Node)
        ElseIf IsNothing(当たり.Node) = False AndAlso 当たり.Location <> TreeViewHitTestLocations.PlusMinus Then
            ノードを開く(ツリー, 当たり.Node)
        End If
    End Sub

    Private Sub ノードを開く(ツリー As エクスプローラパネル, ノード As TreeNode)
        ' A node that yields an empty path is ignored, and the selection is left unchanged.
        Dim パス As String = ツリー.ノードのパス(ノード)
        If パス = "" Then Exit Sub
        ツリー.SelectedNode = ノード
        ' The folder is loaded with PictLoad's default second argument. 戻る_Click passes False
        ' instead.
        PictLoad(パス)
    End Sub

    ''' <summary>
    ''' お気に入り→CMSお気、アルバム→CMSアルツリー、本棚の本→CMSキング、取込先→CMS取込1/2、他のフォルダ→CMSフォルダ。
    ''' 本棚タブの空いたところは CMS本棚モード
    ''' </summary>
    Private Sub ツリーのメニュー(ツリー As エクスプローラパネル, ノード As TreeNode)
        ' Empty space gives a menu only on the right tree's bookshelf tab. The left tree and the
        ' other tabs show nothing.
        If IsNothing(ノード) Then
            If ツリー Is EV2 AndAlso TC2.SelectedIndex = 2 Then CMS本棚モード.Show(Cursor.Position)
            Exit Sub
        End If
        ツリー.SelectedNode = ノード
        プラ_CMS呼び出しノード = ノード
        プラ_CMSフォルダがミニピクトから呼び出されました = False

        ' The node and the cleared mini-pict flag are stored before any menu opens, so the menu
        ' item handlers that run later see this tree node. The first Case group deliberately shows
        ' no menu.
        Select Case ツリー.ノードの種別(ノード)
            Case ノード種別.指定なし, ノード種別.最近使ったフォルダ, ノード種別.マイコンピュータ
            Case ノード種別.お気に入りノード, ノード種別.お気に入りNotFound
                CMSお気.Show(Cursor.Position)
            Case ノード種別.アルバム_青_登録済み, ノード種別.アルバム_灰_登録済NotFound, ノード種別.アルバム_白_登録フォルダ以下, ノード種別.アルバム_普通フォルダ_未登録
                CMSアルツリー.Show(Cursor.Position)
            Case ノード種別.キングファイル, ノード種別.キングファイルNotFound
                CMSキング.Show(Cursor.Position)
            Case ノード種別.コピー先１フォルダ
                CMS取込1.Show(Cursor.Position)
            Case ノード種別.コピー先２フォルダ
                CMS取込2.Show(Cursor.Position)
            Case Else
                CMSフォルダ.Show(Cursor.Position)
        End Select
    End Sub

    ''' <summary>
    ''' Enter で開く。F2 と Delete は右クリックメニューの「名前の変更」「削除」と同じ（普通のフォルダとアルバムの中だけ）
    ''' </summary>
    Private Sub EV_KeyDown(sender As Object, e As KeyEventArgs) Handles EV1.KeyDown, EV2.KeyDown
        Dim ツリー As エクスプローラパネル = CType(sender, エクスプローラパネル)
        Dim ノード As TreeNode = ツリー.SelectedNode
        ' The keys act on the selected node. With nothing selected, the key passes through
        ' unhandled.
        If IsNothing(ノード) Then Exit Sub

        If e.KeyCode = Keys.Enter Then
            ノードを開く(ツリー, ノード)
            e.Handled = True
            Exit Sub
        End If
        ' Only Enter, F2 and Delete are acted on. Other keys keep their default tree behaviour.
        If e.KeyCode <> Keys.F2 AndAlso e.KeyCode <> Keys.Delete Then Exit Sub

        プラ_CMS呼び出しノード = ノード
        プラ_CMSフォルダがミニピクトから呼び出されました = False
        ' PerformClick reuses the context-menu handlers, which is why the node and flag are stored
        ' first, exactly as ツリーのメニュー does. For other node types, F2 and Delete are still marked
        ' handled but do nothing.
        Select Case ツリー.ノードの種別(ノード)
            Case ノード種別.普通のフォルダ, ノード種別.ボツ箱フォルダ, ノード種別.ボツ箱フォルダの子フォルダ
                If e.KeyCode = Keys.F2 Then CMSフォルダ_名前の変更btn.PerformClick() Else CMSフォルダ_ノード削除.PerformClick()
            Case ノード種別.アルバム_白_登録フォルダ以下
                If e.KeyCode = Keys.F2 Then CMSアル_フォルダ名変更BTN.PerformClick() Else CMSアル_フォルダ削除BTN.PerformClick()
        End Select
        e.Handled = True
    End Sub

    ''' <summary>
    ''' 左ツリーを開いてフォルダタブにし、いまのフォルダまでたどる
    ''' </summary>
    Private Sub ノーマルBTN左ツール展開_Click(sender As Object, e As EventArgs) Handles ノーマルBTN左ツール展開.Click
        ' The steps are: reopen the left panel if it is collapsed, switch to the folder tab
        ' (refreshing only if the tab actually changed), then reveal the current folder in the
        ' tree.
        If プラ_左パネル閉じています Then パネル開閉_開閉ボタン押した_左()
        If TC1.SelectedIndex <> 0 Then
            TC1.SelectedIndex = 0
            TV更新()
        End If
        EV1.フォルダを表示(設定.Default.dir現在)
        EV1.Focus()
    End Sub
#End Region

#Region "戻る 進む 上へ アドレス"
    Private Sub 戻る_Click(sender As Object, e As EventArgs) Handles TSB2元に戻す.Click, ノーマルBTN安藤安藤.Click
        ' The back list works as a stack whose last element is the most recent folder.
        If プラ_戻るフォルダリスト.Count = 0 Then Exit Sub
        Dim 戻り先 As String = CStr(プラ_戻るフォルダリスト(プラ_戻るフォルダリスト.Count - 1))
        プラ_戻るフォルダリスト.RemoveAt(プラ_戻るフォルダリスト.Count - 1)
        ' The entry is popped before the existence check, so a folder that no longer exists is
        ' dropped from history for good.
        If 判定_フォルダは存在します(戻り先) = False Then
            MsgBox("フォルダが見つかりません" & vbCrLf & 戻り先)
            表示更新メニューボタン更新()
            Exit Sub
        End If
        プラ_次のフォルダ = プラ_表示中フォルダ
        PictLoad(戻り先, False)
    End Sub

    Private Sub 進む_Click(sender As Object, e As EventArgs) Handles TSB3やり直し.Click, ノーマルBTN安藤里道.Click
        ' Forward holds a single string rather than a list, so repeated forward clicks reload the
        ' same folder.
        If プラ_次のフォルダ = "" Then Exit Sub
        PictLoad(プラ_次のフォルダ)
    End Sub

    Private Sub TSB4フォルダ上へ_Click(sender As Object, e As EventArgs) Handles TSB4フォルダ上へ.Click
        ' "Up" is based on the saved setting dir現在, not on プラ_表示中フォルダ.
        Dim 親 As String = 親フォルダ(設定.Default.dir現在)
        If 親 = "" Then Exit Sub
        PictLoad(親)
    End Sub

    ''' <summary>
    ''' ひとつ上のフォルダ。ドライブの最上位やないフォルダは空
    ''' </summary>
    Private Function 親フォルダ(パス As String) As String
        ' For example, "C:\Photos\2020" gives "C:\Photos". A drive root such as "C:\" has a Parent
        ' of Nothing, so it gives "" and navigation stops.
        If 判定_フォルダは存在します(パス) = False Then Return ""
        Dim 親 As DirectoryInfo = New DirectoryInfo(パス).Parent
        If IsNothing(親) Then Return ""
        Return 親.FullName
    End Function

    Private Sub アドレスバー_KeyDown(sender As Object, e As KeyEventArgs) Handles アドレスバー.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' This keeps the Enter keystroke from reaching the text box after the navigation is
            ' triggered.
            e.SuppressKeyPress = True
            アドレスのフォルダに移動()
        End If
    End Sub

    Private Sub ノーマルTB203移動_Click(sender As Object, e As EventArgs) Handles ノーマルTB203移動.Click
        アドレスのフォルダに移動()
    End Sub

    ''' <summary>
    ''' アドレスバーに入力されたフォルダを開く（前後の空白と引用符は除く）
    ''' </summary>
    Private Sub アドレスのフォルダに移動()
        ' Spaces are trimmed first and quotes second. So `  "D:\写真"  ` becomes D:\写真, while spaces
        ' inside the quotes are kept.
        Dim パス As String = アドレスバー.Text.Trim().Trim(""""c)
        If パス = "" Then Exit Sub
        PictLoad(パス)
    End Sub
#End Region

#Region "左右のパネル"
    Private Sub BTN開閉左_Click(sender As Object, e As EventArgs) Handles BTN開閉左.Click
        パネル開閉_開閉ボタン押した_左()
    End Sub

    Private Sub BTN開閉右_Click(sender As Object, e As EventArgs) Handles BTN開閉右.Click
        パネル開閉_開閉ボタン押した_右()
    End Sub

    ''' <summary>
    ''' 左パネルを閉じる（開閉ボタンとバーだけ残す）、閉じていれば元の幅で開く
    ''' </summary>
    Public Sub パネル開閉_開閉ボタン押した_左()
        プラ_左パネル閉じています = Not プラ_左パネル閉じています
        ' The flag is flipped first. 開く is the new state, and every line below follows from it.
        Dim 開く As Boolean = Not プラ_左パネル閉じています
        EV1.Visible = 開く
        TC1.Visible = 開く
        お気に入りバー.Visible = 開く
        ' Reopening restores the saved width. Closing saves the current width before shrinking, so
        ' a drag-adjusted width survives a close/open cycle.
        If 開く Then
            BTN開閉左.Text = 開閉左_開いた文字
            Pn左.Width = プラ_開いていた幅左
        Else
            プラ_開いていた幅左 = Pn左.Width
            BTN開閉左.Text = "＞＞"
            Pn左.Width = 閉じたパネルの幅
        End If
    End Sub

    Public Sub パネル開閉_開閉ボタン押した_右()
        プラ_右パネル閉じています = Not プラ_右パネル閉じています
        Dim 開く As Boolean = Not プラ_右パネル閉じています
        ' The right panel hides more controls than the left one. Only the bar and the toggle
        ' button stay visible.
        EV2.Visible = 開く
        TC2.Visible = 開く
        TS戻るストリップ.Visible = 開く
        P右下設定.Visible = 開く
        StatusStrip2.Visible = 開く
        If 開く Then
            BTN開閉右.Text = 開閉右_開いた文字
            Pn右.Width = プラ_開いていた幅右
        Else
            プラ_開いていた幅右 = Pn右.Width
            BTN開閉右.Text = "＜＜"
            Pn右.Width = 閉じたパネルの幅
        End If
    End Sub

    ''' <summary>
    ''' 開閉ボタンとバーの色を元に戻す（左は紺、右は赤）
    ''' </summary>
    Private Sub 左の色を戻す(sender As Object, e As EventArgs) Handles BTN開閉左.MouseLeave, パネルバー左.MouseLeave
        ' The button and the bar are reset together, whichever of the two the pointer left.
        BTN開閉左.BackColor = Color.Navy
        パネルバー左.BackColor = Color.Navy
    End Sub

    Private Sub 右の色を戻す(sender As Object, e As EventArgs) Handles BTN開閉右.MouseLeave, パネルバー右.MouseLeave
        BTN開閉右.BackColor = Color.Red
        パネルバー右.BackColor = Color.Red
    End Sub

    ''' <summary>
    ''' バーをドラッグしてパネルの幅を変える（押した位置は画面座標）
    ''' </summary>
    Private Sub パネルバー_MouseDown(sender As Object, e As MouseEventArgs) Handles パネルバー左.MouseDown, パネルバー右.MouseDown
        ' The press point is stored in screen coordinates because the bar moves as its panel
        ' resizes, so coordinates relative to the bar would drift during the drag. Both widths are
        ' captured so either bar can use them.
        If e.Button <> MouseButtons.Left Then Exit Sub
        クリック位置 = CType(sender, Control).PointToScreen(e.Location)
        元のヨコ幅左 = Pn左.Width
        元のヨコ幅右 = Pn右.Width
    End Sub

    Private Sub パネルバー左_MouseMove(sender As Object, e As MouseEventArgs) Handles パネルバー左.MouseMove
        ' An empty クリック位置 means no drag is in progress, since MouseUp resets it. A collapsed panel
        ' cannot be resized.
        If e.Button <> MouseButtons.Left OrElse クリック位置.IsEmpty OrElse プラ_左パネル閉じています Then Exit Sub
        ' On the left bar, dragging to the right gives a positive offset and widens the left
        ' panel.
        Dim ずれ As Integer = パネルバー左.PointToScreen(e.Location).X - クリック位置.X
        Pn左.Width = ドラッグ後の幅(元のヨコ幅左 + ずれ, Pn右.Width)
    End Sub

    Private Sub パネルバー右_MouseMove(sender As Object, e As MouseEventArgs) Handles パネルバー右.MouseMove
        If e.Button <> MouseButtons.Left OrElse クリック位置.IsEmpty OrElse プラ_右パネル閉じています Then Exit Sub
        ' On the right bar, dragging to the left gives a negative offset, and subtracting it
        ' widens the right panel.
        Dim ずれ As Integer = パネルバー右.PointToScreen(e.Location).X - クリック位置.X
        Pn右.Width = ドラッグ後の幅(元のヨコ幅右 - ずれ, Pn左.Width)
    End Sub

    ''' <summary>
    ''' 閉じた幅より狭くせず、画面の半分より広くせず、反対のパネルと合わせても真ん中（サムネイル）に画面の４分の１を残す
    ''' </summary>
    Private Function ドラッグ後の幅(幅 As Integer, 反対の幅 As Integer) As Integer
        ' Example with ClientSize.Width 1200 and an opposite width of 300: the cap is min(600,
        ' 1200-300-300) = 600, so a request of 700 becomes 600 and a request of 20 becomes 48. If
        ' the opposite width is 700, the cap drops to 200. Max is applied last, so 48 wins even
        ' when the cap falls below it.
        Return Math.Max(閉じたパネルの幅, Math.Min(幅, Math.Min(ClientSize.Width \ 2, ClientSize.Width - 反対の幅 - ClientSize.Width \ 4)))
    End Function

    ''' <summary>
    ''' Emptying the start point makes the MouseMove handlers ignore further movement.
    ''' </summary>
    Private Sub パネルバー_MouseUp(sender As Object, e As MouseEventArgs) Handles パネルバー左.MouseUp, パネルバー右.MouseUp
        クリック位置 = Point.Empty
    End Sub
#End Region

#Region "ツールバー 中止"
    ''' <summary>
    ''' 編集ツールバーの表示を切り替える
    ''' </summary>
    Private Sub メインバーBTNの33編集オンオフ_Click(sender As Object, e As EventArgs) Handles メインバーBTNの33編集オンオフ.Click
        上バーTS編集.Visible = Not 上バーTS編集.Visible
        初回実行設定.Default.メインバーBTN１表示クリックした = True
    End Sub

    Private Sub 編集バーBTN20開閉_Click(sender As Object, e As EventArgs) Handles 編集バーBTN20開閉.Click
        上バーTS編集.Visible = False
    End Sub

    ''' <summary>
    ''' メインバーと編集バーのボタンを絵だけにする／元に戻す
    ''' </summary>
    Private Sub 編集バーBTNの34コンパクト_Click(sender As Object, e As EventArgs) Handles 編集バーBTNの34コンパクト.Click
        ' Only items that show ImageAndText and actually have an image are switched and
        ' remembered, so restoring touches exactly those items. The compact button itself is
        ' skipped so its caption stays readable.
        If プラコンパクトフラグメインバー = 0 Then
            For Each バー As ToolStrip In {上バーメイン中, 上バーTS編集}
                For Each 項目 As ToolStripItem In バー.Items
                    If 項目 Is 編集バーBTNの34コンパクト Then Continue For
                    If 項目.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText AndAlso IsNothing(項目.Image) = False Then
                        項目.DisplayStyle = ToolStripItemDisplayStyle.Image
                        プラ_文字を消したボタン.Add(項目)
                    End If
                Next
            Next
            編集バーBTNの34コンパクト.Text = "ボタンを大きく"
            プラコンパクトフラグメインバー = 1
            プラコンパクトフラグ編集バー = 1
        Else
            ' Only the remembered items are restored. The list is then cleared so the next
            ' compaction starts fresh.
            For Each 項目 As ToolStripItem In プラ_文字を消したボタン
                項目.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
            Next
            プラ_文字を消したボタン.Clear()
            編集バーBTNの34コンパクト.Text = "ボタンを小さく"
            プラコンパクトフラグメインバー = 0
            プラコンパクトフラグ編集バー = 0
        End If
    End Sub

    ''' <summary>
    ''' 長い処理を止める（処理側が 処理中断 と キャンセルフラグ を見る）
    ''' </summary>
    Private Sub 中止ボタン_Click(sender As Object, e As EventArgs) Handles 中止ボタン.Click
        モジュール宣言用_処理中断 = True
        ' Two signals are set. キャンセルフラグ is written under the same lock object that the workers use
        ' when reading it.
        SyncLock 変数のロックに必要なダミーオブジェクトキャンセル
            キャンセルフラグ = True
        End SyncLock
    End Sub

    ''' <summary>
    ''' 進み具合（進捗状況通知用変数／分母）を通知バー2に出す。終わったら止めて隠す
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The two values are copied under the lock, and the UI is updated outside it, so a worker
        ' is not held up by control updates.
        Dim 変数 As Integer
        Dim 分母 As Integer
        SyncLock 変数のロックに必要なダミーオブジェクト時間
            変数 = 進捗状況通知用変数
            分母 = 進捗状況通知用分母
        End SyncLock
        ' For example, 30 of 120 shows the bar at 30. Because 変数 < 分母 here, Value never exceeds
        ' Maximum, and it is clamped at 0 from below. Once 分母 is 0 or 変数 reaches it, the timer
        ' stops itself, so it has to be started again for the next run.
        If 分母 > 0 AndAlso 変数 < 分母 Then
            通知バー2.Visible = True
            通知バーのバー２.Maximum = 分母
            通知バーのバー２.Value = Math.Max(0, 変数)
            通知バーのラベル２.Text = "準備中。フリーズしてません。（" & 変数 & "／" & 分母 & "）"
        Else
            Timer1.Stop()
            通知バー2.Visible = False
        End If
    End Sub
#End Region

End Class
