Imports System.IO

''' <summary>
''' フォルダ画面　ファイルとフォルダの操作
''' （新規作成・名前の変更・削除（ボツ箱）・コピーと貼り付け・移動・束ねる・写真取込・ドラッグドロップ・開く・プロパティ）
''' </summary>
Partial Public Class FmMain

#Region "対象のパス"
    ''' <summary>
    ''' 選択中のタイルのパス（写真とフォルダ）
    ''' </summary>
    Private Function 選択中のパスリスト() As List(Of String)
        Dim リスト As New List(Of String)
        ' Before the tiles exist, an empty list is returned. Otherwise selected photo paths come
        ' first and selected folder paths follow.
        If IsNothing(プラ_メインタイルズ) Then Return リスト
        リスト.AddRange(プラ_メインタイルズ.各種リスト取得(タイルズ.名orパス.Fパス, タイルズ.ファフォJPG.JPG, タイルズ.選択必要.選択中, タイルズ.赤緑未.全て))
        リスト.AddRange(プラ_メインタイルズ.各種リスト取得(タイルズ.名orパス.Fパス, タイルズ.ファフォJPG.フォ, タイルズ.選択必要.選択中, タイルズ.赤緑未.全て))
        Return リスト
    End Function

    ''' <summary>
    ''' 子が親と同じフォルダか、親の中にあるか
    ''' </summary>
    Private Function 同じか中のフォルダです(親 As String, 子 As String) As Boolean
        ' Only the results 0 and 1 from 判定親子関係 count as "same or inside". Any other result is
        ' treated as unrelated.
        Dim 関係 As Integer = 判定親子関係(親, 子)
        Return 関係 = 0 OrElse 関係 = 1
    End Function

    ''' <summary>
    ''' 表示中のフォルダが旧フォルダ（またはその中）なら、新しい場所に付け替える
    ''' </summary>
    Private Sub 表示中のフォルダを付け替える(旧フォルダ As String, 新フォルダ As String)
        旧フォルダ = 旧フォルダ.TrimEnd("\"c, "/"c)
        ' This is a prefix swap. With an old folder of "D:\A\B", a current folder of "D:\A\B\C\"
        ' and a new folder of "E:\X\B", the trimmed current path minus the old prefix's length
        ' leaves "\C", giving "E:\X\B\C". The trailing separator is trimmed from the old path so
        ' its length matches the prefix.
        If 同じか中のフォルダです(旧フォルダ, 設定.Default.dir現在) Then
            設定.Default.dir現在 = 新フォルダ & 設定.Default.dir現在.TrimEnd("\"c, "/"c).Substring(旧フォルダ.Length)
        End If
    End Sub
#End Region

#Region "移動とコピー"
    ''' <summary>
    ''' 写真（付属ファイルも）やフォルダを先フォルダに移す
    ''' </summary>
    ''' <param name="処理方法">"コピー" ならコピー、それ以外は移動</param>
    Public Sub PXPで複数ファイル移動(ファイルリスト As List(Of String), 先フォルダ As String, 処理方法 As String)
        ' Failed paths are accumulated and reported in one message after the loop, so a single
        ' failure does not stop the rest.
        Dim 失敗 As String = ""
        For Each パス As String In ファイルリスト
            ' The folder helper returns the name the folder has at the destination, or "" on
            ' failure. After a move, dir現在 is re-pointed so it does not refer to a path that no
            ' longer exists.
            If Directory.Exists(パス) Then
                Dim 新しい名前 As String = FS上のフォルダコピームーブ処理(パス, 先フォルダ, 処理方法)
                If 新しい名前 = "" Then
                    失敗 &= vbCrLf & パス
                ElseIf 処理方法 <> "コピー" Then
                    表示中のフォルダを付け替える(パス, Path.Combine(先フォルダ, 新しい名前))
                End If
            ElseIf FS上のファイルコピームーブ処理(パス, 先フォルダ, 処理方法) = "" Then
                失敗 &= vbCrLf & パス
            End If
        Next
        If 失敗 <> "" Then MsgBox("移動またはコピーできませんでした" & 失敗)
    End Sub

    Public Sub ひとつ上のフォルダに写真を移動()
        ' Checks run in order (selection, parent folder, write permission) before anything moves.
        ' 判定書込権限 returns "許可" or a message that is shown as is.
        Dim リスト As List(Of String) = 選択中のパスリスト()
        If リスト.Count = 0 Then
            MsgBox("写真が選択されていません")
            Exit Sub
        End If
        Dim 上のフォルダ As String = 親フォルダ(設定.Default.dir現在)
        If 上のフォルダ = "" Then
            MsgBox("ひとつ上のフォルダがありません")
            Exit Sub
        End If
        If 判定書込権限(上のフォルダ) <> "許可" Then
            MsgBox(判定書込権限(上のフォルダ))
            Exit Sub
        End If
        ' The move is followed by a reload of the current folder and a tree refresh, because moved
        ' folders also change the tree.
        PXPで複数ファイル移動(リスト, 上のフォルダ, "移動")
        PictLoad(設定.Default.dir現在)
        TV更新()
    End Sub

    Public Sub コマンド３束ねる()
        Dim リスト As List(Of String) = 選択中のパスリスト()
        If リスト.Count = 0 Then
            MsgBox("束ねる写真やフォルダを選択してください")
            Exit Sub
        End If
        ' Permission is checked on dir現在, the folder in which the new folder will be created.
        If 判定書込権限(設定.Default.dir現在) <> "許可" Then
            MsgBox(判定書込権限(設定.Default.dir現在))
            Exit Sub
        End If
        Dim フォルダ名 As String = InputBox("選択した " & リスト.Count & " 個を新しいフォルダに束ねます" & vbCrLf & "フォルダ名を入力してください", "束ねる", "新しいフォルダ")
        ' Cancelling InputBox returns "", and a name of only spaces is treated the same way, so
        ' either case creates nothing.
        If フォルダ名.Trim = "" Then Exit Sub
        束ねる(リスト, フォルダ名)
    End Sub

    ''' <summary>
    ''' 表示中のフォルダに新しいフォルダを作って、写真やフォルダをその中に移す
    ''' </summary>
    ''' <returns>新しいフォルダのパス</returns>
    Friend Function 束ねる(パスリスト As List(Of String), フォルダ名 As String) As String
        ' The path returned by フォルダ新規作成 becomes the move destination and is also handed back to
        ' the caller.
        Dim 新しいフォルダ As String = フォルダ新規作成(設定.Default.dir現在, フォルダ名)
        PXPで複数ファイル移動(パスリスト, 新しいフォルダ, "移動")
        PictLoad(設定.Default.dir現在)
        TV更新()
        Return 新しいフォルダ
    End Function

    Private Sub ファイルをコピーToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ファイルをコピーToolStripMenuItem.Click
        Dim リスト As List(Of String) = 選択中のパスリスト()
        If リスト.Count = 0 Then
            MsgBox("写真が選択されていません")
            Exit Sub
        End If
        ' The paths go onto the clipboard as a file-drop list, so other programs can paste them.
        ' Nothing is moved or deleted here.
        Dim クリップ As New System.Collections.Specialized.StringCollection
        クリップ.AddRange(リスト.ToArray)
        Clipboard.SetFileDropList(クリップ)
    End Sub

    Private Sub CMS右パネル_ファイル貼り付け_Click(sender As Object, e As EventArgs) Handles CMS右パネル_ファイル貼り付け.Click
        ' Pasting always copies into dir現在, whatever operation put the list on the clipboard.
        If Not Clipboard.ContainsFileDropList() Then
            MsgBox("貼り付けるファイルがありません")
            Exit Sub
        End If
        Dim リスト As New List(Of String)
        For Each パス As String In Clipboard.GetFileDropList()
            リスト.Add(パス)
        Next
        PXPで複数ファイル移動(リスト, 設定.Default.dir現在, "コピー")
        PictLoad(設定.Default.dir現在)
    End Sub
#End Region

#Region "削除（ボツ箱に移動）"
    ''' <summary>
    ''' 写真やフォルダをボツ箱フォルダに移して、表示を読み直す。初回は説明とボツ箱の場所の設定を出す。
    ''' 取込先やアルバムなどに登録しているフォルダは移さない。表示中のフォルダごと移したら、その親を表示する
    ''' </summary>
    Public Sub PXP上で削除処理する(パスリスト As List(Of String))
        ' An empty list returns before the first-time dialogs, so they are not shown for nothing.
        If パスリスト.Count = 0 Then Exit Sub
        ' On first use, both the explanation and the trash-folder setup must end with OK, or
        ' nothing is deleted.
        If 設定.Default.確認3 = False Then
            If New 確認ダイアログ(3).ShowDialog() <> DialogResult.OK Then Exit Sub
            If New ボツ箱設定ダイアログクラス().ShowDialog() <> DialogResult.OK Then Exit Sub
        End If

        ' The album path list is given a value so code that reads it during the checks below does
        ' not meet Nothing.
        If IsNothing(設定.Default.新アルバムパスツリー) Then 設定.Default.新アルバムパスツリー = New List(Of String)
        Dim フォルダを移した As Boolean = False
        Dim 失敗 As String = ""
        For Each パス As String In パスリスト
            ' Whether the path is a folder is read before the move, because the path no longer
            ' exists afterwards.
            Dim フォルダです As Boolean = Directory.Exists(パス)
            ' Folders still registered for use are skipped with their own message, and the loop
            ' goes on with the rest.
            If フォルダです AndAlso 判定_PXP上で使ってるフォルダですか(パス) <> "無問題" Then
                MsgBox(判定_PXP上で使ってるフォルダですか(パス) & vbCrLf & "削除できません")
                Continue For
            End If
            If Not ボツ箱に移動(パス) Then
                失敗 &= vbCrLf & パス
                Continue For
            End If
            If フォルダです Then
                フォルダを移した = True
                ' If the deleted folder is the current one or one of its ancestors, dir現在 moves to
                ' the deleted folder's parent. For example, deleting D:\A while viewing D:\A\B
                ' sets dir現在 to D:\.
                If 同じか中のフォルダです(パス, 設定.Default.dir現在) Then
                    設定.Default.dir現在 = Path.GetDirectoryName(パス.TrimEnd("\"c, "/"c))
                End If
            End If
        Next
        If 失敗 <> "" Then MsgBox("ボツ箱フォルダに移動できませんでした" & 失敗)

        ' The thumbnails are always reloaded. The tree is refreshed only when a folder actually
        ' moved.
        PictLoad(設定.Default.dir現在)
        If フォルダを移した Then TV更新()
    End Sub

    Private Sub 選択中の削除_Click(sender As Object, e As EventArgs) Handles ファイルを削除ToolStripMenuItem.Click, メインバーBTNの５削除.Click, 削除ToolStripMenuItem.Click
        Dim リスト As List(Of String) = 選択中のパスリスト()
        If リスト.Count = 0 Then
            MsgBox("削除する写真やフォルダを選択してください")
            Exit Sub
        End If
        PXP上で削除処理する(リスト)
    End Sub

    Private Sub タイルの削除_Click(sender As Object, e As EventArgs) Handles CMSその他_削除.Click, CMSフォルダ_タイル削除.Click
        ' The tile that opened the context menu is deleted alone, regardless of the current
        ' selection.
        PXP上で削除処理する(New List(Of String) From {プラ_CMS呼び出しタイル.Fパス})
    End Sub

    Private Sub ノードの削除_Click(sender As Object, e As EventArgs) Handles CMSフォルダ_ノード削除.Click, CMSアル_フォルダ削除BTN.Click
        ' The F2/Delete keys on tree nodes also arrive here, through PerformClick.
        PXP上で削除処理する(New List(Of String) From {右クリックのフォルダパス()})
    End Sub

    Private Sub CMSフォルダ_ボツ箱削除_Click(sender As Object, e As EventArgs) Handles CMSフォルダ_ボツ箱削除.Click
        ボツ箱完全消去_実行(右クリックのフォルダパス())
        PictLoad(設定.Default.dir現在)
        TV更新()
    End Sub
#End Region

#Region "新規作成と名前の変更"
    ''' <summary>
    ''' ダイアログで入力した名前（1行にひとつ）のフォルダを親フォルダの中に作る
    ''' </summary>
    Public Sub 複数フォルダ新規作成ダイアログ呼び出し(親フォルダ As String)
        ' Write permission is checked before the dialog opens, so the user never types names that
        ' cannot be created.
        If 判定書込権限(親フォルダ) <> "許可" Then
            MsgBox(判定書込権限(親フォルダ))
            Exit Sub
        End If
        Dim ダイアログ As New 複数フォルダ新規作成ダイアログ
        If ダイアログ.ShowDialog() <> DialogResult.OK Then Exit Sub
        ' Each entered name is created in turn, and the helper's return value is not examined.
        For Each 名前 As String In ダイアログ.フォルダ名リスト
            フォルダ新規作成(親フォルダ, 名前)
        Next
        ' The tree is refreshed first, then the thumbnails, since new folders can appear in both.
        TV更新()
        PictLoad(設定.Default.dir現在)
    End Sub

    Private Sub 対象の中に新規フォルダ_Click(sender As Object, e As EventArgs) Handles CMSフォルダ_新規フォルダBTN.Click, CMSキング_新しいフォルダ.Click, ToolStripMenuItem9.Click
        複数フォルダ新規作成ダイアログ呼び出し(右クリックのフォルダパス())
    End Sub

    Private Sub 表示中の中に新規フォルダ_Click(sender As Object, e As EventArgs) Handles CMS右パネル_フォルダ新規作成.Click, 編集バーBTNの23新フォルダ.Click
        複数フォルダ新規作成ダイアログ呼び出し(設定.Default.dir現在)
    End Sub

    ''' <summary>
    ''' This menu creates folders inside the import destination (コピー先フォルダパス１), not in the displayed
    ''' folder.
    ''' </summary>
    Private Sub フォルダ新規作成ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles フォルダ新規作成ToolStripMenuItem.Click
        複数フォルダ新規作成ダイアログ呼び出し(設定.Default.コピー先フォルダパス１)
    End Sub

    Private Sub フォルダ名の変更_Click(sender As Object, e As EventArgs) Handles CMSフォルダ_名前の変更btn.Click, CMSアル_フォルダ名変更BTN.Click
        ' Trailing separators are trimmed so GetFileName returns the last folder name. For
        ' example, "D:\A\B\" gives "B".
        Dim 対象 As String = 右クリックのフォルダパス().TrimEnd("\"c, "/"c)
        Dim 新しい名前 As String = InputBox("新しいフォルダ名を入力してください", "フォルダ名の変更", Path.GetFileName(対象))
        ' Cancelling (which gives "") or keeping the same name exits without touching the disk.
        If 新しい名前 = "" OrElse 新しい名前 = Path.GetFileName(対象) Then Exit Sub
        Dim なぜ不可なのか As String = ""
        ' The rename helper returns the new path, or "" together with a reason in なぜ不可なのか.
        Dim 新しいパス As String = フォルダ名変更(対象, 新しい名前, なぜ不可なのか)
        If 新しいパス = "" Then
            MsgBox(なぜ不可なのか)
            Exit Sub
        End If
        表示中のフォルダを付け替える(対象, 新しいパス)
        TV更新()
        PictLoad(設定.Default.dir現在)
    End Sub
#End Region

#Region "写真取込とコピー先"
    ''' <summary>
    ''' SDカードやデジカメのフォルダから、取込先（コピー先１）の撮影日ごとのフォルダに写真を取り込む
    ''' </summary>
    Public Sub 取込()
        ' If the destination is missing, the user is asked to register one and it is checked
        ' again. The import aborts if it is still missing.
        If Not 判定_フォルダは存在します(設定.Default.コピー先フォルダパス１) Then
            MsgBox("取込先フォルダ（コピー先１）が見つかりません" & vbCrLf & "取込先フォルダを選んでください")
            コピー１選択_登録()
            If Not 判定_フォルダは存在します(設定.Default.コピー先フォルダパス１) Then Exit Sub
        End If
        Dim 取込先 As String = 設定.Default.コピー先フォルダパス１

        Dim 取込設定 As New 取込設定クラス
        取込設定.コピー元フォルダパス = フォルダパス_FROMツリー("取り込む写真のあるフォルダ（SDカードやデジカメ）を選んでください", Me)
        ' An empty source path means the folder picker was cancelled.
        If 取込設定.コピー元フォルダパス = "" Then Exit Sub
        ' Yes deletes the originals after copying, No keeps them, and Cancel or closing the box
        ' aborts the import.
        Select Case MsgBox(取込設定.コピー元フォルダパス & vbCrLf & "　↓" & vbCrLf & 取込先 & vbCrLf & vbCrLf &
                           "撮影日ごとのフォルダに写真を取り込みます" & vbCrLf & "取り込んだ写真をコピー元から削除しますか？", MsgBoxStyle.YesNoCancel)
            Case MsgBoxResult.Yes
                取込設定.ch1コピー後削除 = True
            Case MsgBoxResult.No
                取込設定.ch1コピー後削除 = False
            Case Else
                Exit Sub
        End Select

        ' The destination is opened only when at least one photo was imported and the settings
        ' object does not ask to stay put.
        Dim 取込数 As Integer = 写真取込実行(取込設定, 取込先)
        MsgBox(取込数 & "枚の写真を取り込みました")
        If 取込数 > 0 AndAlso Not 取込設定.ch4コピー後フォルダを開かない Then
            設定.Default.dir現在 = 取込先
            PictLoad(取込先)
            TV更新()
        End If
    End Sub

    Public Sub コピー１選択_登録()
        分類前フォルダのツリーから選択から登録処理実行()
        ' The tree is refreshed because the registered destination appears as its own node type.
        TV更新()
    End Sub

    Public Sub コピー２選択_登録()
        分類前フォルダ２のツリーから選択から登録処理実行()
        TV更新()
    End Sub
#End Region

#Region "開く・プロパティ"
    Private Sub 対象をデスクトップで開く_Click(sender As Object, e As EventArgs) Handles CMSお気_WINで開く.Click, CMSアル_WIN開くBTN.Click, CMSフォルダ_WINで開く.Click, ToolStripMenuItem45.Click
        デスクトップで開く(右クリックのフォルダパス())
    End Sub

    Private Sub 表示中をデスクトップで開く_Click(sender As Object, e As EventArgs) Handles ウインドウズのエクスプローラで開くToolStripMenuItem.Click, 編集バーBTNの24win開く.Click
        デスクトップで開く(設定.Default.dir現在)
    End Sub

    Private Sub ToolStripMenuItem46_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem46.Click
        デスクトップで開く(設定.Default.コピー先フォルダパス１)
    End Sub

    Private Sub ToolStripMenuItem47_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem47.Click
        デスクトップで開く(設定.Default.コピー先フォルダパス２)
    End Sub

    Private Sub CMSその他_開く_Click(sender As Object, e As EventArgs) Handles CMSその他_開く.Click
        デスクトップで開く(プラ_CMS呼び出しタイル.Fパス)
    End Sub

    Private Sub タイルのプロパティ_Click(sender As Object, e As EventArgs) Handles CMSその他_プロパ.Click, プロパティToolStripMenuItem.Click
        ' `Call New ...` lets a method be invoked on a freshly created object as a statement.
        Call New プロパティ表示ダイアログ(プラ_CMS呼び出しタイル.Fパス).ShowDialog()
    End Sub

    Private Sub CMSフォルダ_プロパBTN_Click(sender As Object, e As EventArgs) Handles CMSフォルダ_プロパBTN.Click
        Call New プロパティ表示ダイアログ(右クリックのフォルダパス()).ShowDialog()
    End Sub

    Private Sub CMS右パネル_プロパ_Click(sender As Object, e As EventArgs) Handles CMS右パネル_プロパ.Click
        Call New プロパティ表示ダイアログ(設定.Default.dir現在).ShowDialog()
    End Sub
#End Region

#Region "ドラッグドロップ"
    ''' <summary>
    ''' ツリーのフォルダをドラッグする（ファイルのドロップとして渡す）
    ''' </summary>
    Private Sub EV_ItemDrag(sender As Object, e As ItemDragEventArgs) Handles EV1.ItemDrag, EV2.ItemDrag
        ' Only nodes backed by an existing folder start a drag. The folder is wrapped as a
        ' FileDrop, so the same drop handlers serve tree nodes, tiles and other programs.
        Dim パス As String = DirectCast(sender, エクスプローラパネル).ノードのパス(DirectCast(e.Item, TreeNode))
        If Not Directory.Exists(パス) Then Exit Sub
        DirectCast(sender, エクスプローラパネル).DoDragDrop(New DataObject(DataFormats.FileDrop, New String() {パス}), DragDropEffects.Move Or DragDropEffects.Copy)
    End Sub

    ''' <summary>
    ''' フォルダのノードの上なら移動（Ctrl でコピー）。設定によりノードを開き、端ではスクロールする
    ''' </summary>
    Private Sub EV_DragOver(sender As Object, e As DragEventArgs) Handles EV1.DragOver, EV2.DragOver
        Dim ツリー As エクスプローラパネル = DirectCast(sender, エクスプローラパネル)
        ' The drag position arrives in screen coordinates and must be converted before looking up
        ' the node.
        Dim 位置 As Point = ツリー.PointToClient(New Point(e.X, e.Y))
        Dim ノード As TreeNode = ツリー.GetNodeAt(位置)
        ' A drop is refused unless there is a node under the pointer, the data holds files, and
        ' the node's path is an existing folder.
        If IsNothing(ノード) OrElse Not e.Data.GetDataPresent(DataFormats.FileDrop) OrElse Not Directory.Exists(ツリー.ノードのパス(ノード)) Then
            e.Effect = DragDropEffects.None
            Exit Sub
        End If
        e.Effect = If((e.KeyState And 8) = 8, DragDropEffects.Copy, DragDropEffects.Move) '8:Ctrl

        ' When the setting is on, the hovered node expands. Within one item height of the top or
        ' bottom edge, the neighbouring visible node is brought into view, which scrolls the tree
        ' during the drag.
        If 設定.Default.ドラッグオーバーでツリー反応する Then
            ノード.Expand()
            If 位置.Y < ツリー.ItemHeight AndAlso ノード.PrevVisibleNode IsNot Nothing Then ノード.PrevVisibleNode.EnsureVisible()
            If 位置.Y > ツリー.ClientSize.Height - ツリー.ItemHeight AndAlso ノード.NextVisibleNode IsNot Nothing Then ノード.NextVisibleNode.EnsureVisible()
        End If
    End Sub

    Private Sub EV_DragDrop(sender As Object, e As DragEventArgs) Handles EV1.DragDrop, EV2.DragDrop
        Dim ツリー As エクスプローラパネル = DirectCast(sender, エクスプローラパネル)
        Dim ノード As TreeNode = ツリー.GetNodeAt(ツリー.PointToClient(New Point(e.X, e.Y)))
        ' Only the presence of a node is checked again here. The folder check already ran in
        ' DragOver.
        If IsNothing(ノード) Then Exit Sub
        フォルダにドロップ(e, ツリー.ノードのパス(ノード))
    End Sub

    ''' <summary>
    ''' ドロップされた写真やフォルダを先フォルダに移す。Ctrl を押していればコピー。
    ''' 先フォルダに元からあるものは何もしない。異ドライブ間の移動は初回に説明を出す
    ''' </summary>
    Private Sub フォルダにドロップ(e As DragEventArgs, 先フォルダ As String)
        If 判定書込権限(先フォルダ) <> "許可" Then
            MsgBox(判定書込権限(先フォルダ))
            Exit Sub
        End If
        ' Copy versus move is read from Ctrl at the moment of the drop, not from the effect shown
        ' during the drag.
        Dim 処理方法 As String = If((e.KeyState And 8) = 8, "コピー", "移動")
        Dim リスト As New List(Of String)
        For Each パス As String In CType(e.Data.GetData(DataFormats.FileDrop), String())
            ' Dropping a folder onto itself or one of its own subfolders aborts the whole drop,
            ' not just that item.
            If Directory.Exists(パス) AndAlso 同じか中のフォルダです(パス, 先フォルダ) Then
                MsgBox("送り先は送り元のフォルダかその中のフォルダです")
                Exit Sub
            End If
            ' Items already sitting directly in the destination are skipped. For example,
            ' D:\A\x.jpg dropped onto D:\A does nothing.
            If 判定フォルダパス比較(Path.GetDirectoryName(パス.TrimEnd("\"c, "/"c)), 先フォルダ) Then Continue For
            リスト.Add(パス)
        Next
        If リスト.Count = 0 Then Exit Sub
        ' The cross-drive check compares the root of the first listed item with the destination's
        ' root, for example "C:\" against "D:\".
        If 処理方法 = "移動" AndAlso 設定.Default.確認12 = False AndAlso Path.GetPathRoot(リスト(0)) <> Path.GetPathRoot(先フォルダ) Then
            If New 確認ダイアログ(12).ShowDialog() <> DialogResult.OK Then Exit Sub
        End If

        PXPで複数ファイル移動(リスト, 先フォルダ, 処理方法)
        PictLoad(設定.Default.dir現在)
        TV更新()
    End Sub

    Private Sub Pn1_DragOver(sender As Object, e As DragEventArgs) Handles Pn1.DragOver
        ' The photo panel accepts only file drops and always shows Copy, matching the copy done in
        ' Pn1_DragDrop.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' ほかの場所の写真（またはフォルダひとつ）を表示中のフォルダにコピーする。ここのタイルを落としたときは何もしない
    ''' </summary>
    Private Sub Pn1_DragDrop(sender As Object, e As DragEventArgs) Handles Pn1.DragDrop
        If Not e.Data.GetDataPresent(DataFormats.FileDrop) Then Exit Sub
        Dim リスト As List(Of String) = リスト取得外部ファイル(e)
        リスト.RemoveAll(Function(パス) 判定フォルダパス比較(Path.GetDirectoryName(パス.TrimEnd("\"c, "/"c)), 設定.Default.dir現在))
        If リスト.Count = 0 Then Exit Sub
        PXPで複数ファイル移動(リスト, 設定.Default.dir現在, "コピー")
        PictLoad(設定.Default.dir現在)
    End Sub
#End Region

#Region "タイルのドラッグ（並べ替え、フォルダのタイルやツリーへ移動）"
    Private Sub タイルマウスダウン(sender As Object, e As MouseEventArgs)
        ' A press with any button other than left stores Empty, which disables the drag test in
        ' タイルマウスムーブ.
        mouseDownPoint = If(e.Button = MouseButtons.Left, e.Location, Point.Empty)
    End Sub

    ''' <summary>
    ''' 押した位置からドラッグの範囲を出たら、選択中のタイル（押したタイルが未選択ならそれだけ）をファイルのドロップとして運ぶ
    ''' </summary>
    Private Sub タイルマウスムーブ(sender As Object, e As MouseEventArgs)
        If mouseDownPoint.IsEmpty OrElse e.Button <> MouseButtons.Left Then Exit Sub
        ' The rectangle is centred on the press point and has the system drag size. For example,
        ' with a 4×4 drag size it spans X-2 to X+2, and the drag starts only once the pointer
        ' leaves it.
        Dim 範囲 As New Rectangle(mouseDownPoint.X - SystemInformation.DragSize.Width \ 2, mouseDownPoint.Y - SystemInformation.DragSize.Height \ 2,
                                SystemInformation.DragSize.Width, SystemInformation.DragSize.Height)
        If 範囲.Contains(e.Location) Then Exit Sub
        Dim タイル As MiniPict = CType(sender, MiniPict)
        ' If the pressed tile is not checked, the selection is replaced by that tile alone, so the
        ' drag carries only it.
        If タイル.枠.Checked = False Then
            プラ_メインタイルズ.サムネイルすべて選択解除()
            タイル.タイル選択()
        End If
        並べ替え用フラグ_タイルドラッグ中 = True
        タイル.DoDragDrop(New DataObject(DataFormats.FileDrop, 選択中のパスリスト().ToArray()), DragDropEffects.Move Or DragDropEffects.Copy)
        MINIPICTのドラッグドロップ関係のフラグ全部初期化()
    End Sub

    Private Sub タイルドラッグオーバー(sender As Object, e As DragEventArgs)
        If e.Data.GetDataPresent(DataFormats.FileDrop) = False Then
            e.Effect = DragDropEffects.None
        ElseIf (e.KeyState And 8) = 8 OrElse Not 並べ替え用フラグ_タイルドラッグ中 Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.Move
        End If
    End Sub

    ''' <summary>
    ''' フォルダのタイルに落とすとそのフォルダへ移動（Ctrl でコピー）。写真のタイルに落とすと、このフォルダの写真なら並べ替え、
    ''' よそのファイルならこのフォルダへコピー
    ''' </summary>
    Private Sub タイルドラッグドロップ(sender As Object, e As DragEventArgs)
        If e.Data.GetDataPresent(DataFormats.FileDrop) = False Then Exit Sub
        Dim 先タイル As MiniPict = CType(sender, MiniPict)
        Dim リスト As List(Of String) = リスト取得外部ファイル(e)
        リスト.Remove(先タイル.Fパス)
        If リスト.Count = 0 Then Exit Sub
        ' A folder tile receives a move, or a copy with Ctrl. A photo tile under an internal drag
        ' reorders the catalogue by file names, placing them relative to the target tile, and
        ' saves it.
        If Directory.Exists(先タイル.Fパス) Then
            PXPで複数ファイル移動(リスト, 先タイル.Fパス, If((e.KeyState And 8) = 8, "コピー", "移動"))
        ElseIf 並べ替え用フラグ_タイルドラッグ中 Then
            プラ_サムネイルのカタログ要素.並べ替え(リスト.Select(Function(パス) Path.GetFileName(パス)).ToList(), 先タイル.F名)
            プラ_サムネイルのカタログ要素.保存()
        Else
            ' An outside drop on a photo tile is handed to the panel handler, which copies and
            ' reloads. The early exit avoids a second reload.
            Pn1_DragDrop(Pn1, e)
            Exit Sub
        End If
        ' The flags are reset here as well as after DoDragDrop, and the folder is reloaded with
        ' False as PictLoad's second argument.
        MINIPICTのドラッグドロップ関係のフラグ全部初期化()
        PictLoad(設定.Default.dir現在, False)
    End Sub
#End Region

End Class
