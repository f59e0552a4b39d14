Imports System.IO

''' <summary>
''' 仕分けの補助　お気に入り、クイック仕分けボタン、アルバム（本棚）
''' </summary>
Partial Public Class FmMain

#Region "右クリックのフォルダ"
    ''' <summary>
    ''' 右クリックメニューを出したフォルダ（フォルダのタイルか、ツリーのノード）
    ''' </summary>
    Private Function 右クリックのフォルダパス() As String
        ' When the menu was opened from a tile, this flag selects the tile's path. Otherwise the
        ' tree node that opened the menu is turned into a path by its own エクスプローラパネル.
        If プラ_CMSフォルダがミニピクトから呼び出されました Then Return プラ_CMS呼び出しタイル.Fパス
        Return CType(プラ_CMS呼び出しノード.TreeView, エクスプローラパネル).ノードのパス(プラ_CMS呼び出しノード)
    End Function

    ''' <summary>
    ''' フォルダが入っているアルバム（本棚に登録したアルバムフォルダ以下）を読む。無ければNothing
    ''' </summary>
    Private Function 所属アルバム取得(引フォルダパス As String) As アルバム型
        ' Walks the registered album paths in order and loads the first one for which 判定親子関係 gives
        ' 0 or 1. Null entries are skipped, and Nothing means no album matched. A new アルバム型 is
        ' read from disk on every call.
        If IsNothing(設定.Default.新アルバムパスツリー) Then Return Nothing
        For Each アルバムパス As String In 設定.Default.新アルバムパスツリー
            If IsNothing(アルバムパス) Then Continue For
            Select Case 判定親子関係(アルバムパス, 引フォルダパス)
                Case 0, 1
                    Dim アルバム As New アルバム型
                    アルバム.読込(アルバムパス)
                    Return アルバム
            End Select
        Next
        Return Nothing
    End Function
#End Region

#Region "お気に入り"
    ''' <summary>
    ''' 今開いているフォルダをお気に入りに登録する
    ''' </summary>
    Public Sub お気に入りに追加ボタン()
        お気に入りに追加(設定.Default.dir現在)
    End Sub

    ''' <summary>
    ''' フォルダをお気に入りツリーに登録する。登録済みなら何もしない
    ''' </summary>
    Private Sub お気に入りに追加(引フォルダパス As String)
        If Not Directory.Exists(引フォルダパス) Then
            MsgBox("フォルダが見つかりません")
            Exit Sub
        End If
        ' The list is created on first use, so settings without favourites still work.
        If IsNothing(設定.Default.お気に入りツリー) Then 設定.Default.お気に入りツリー = New List(Of フォルダ要素型)
        ' Duplicates are judged by 判定フォルダパス比較, not plain string equality. A folder that is already
        ' listed returns without saving.
        If 設定.Default.お気に入りツリー.Exists(Function(要素) 要素 IsNot Nothing AndAlso 判定フォルダパス比較(要素.フォルダパス, 引フォルダパス)) Then Exit Sub

        Dim 新要素 As New フォルダ要素型
        新要素.フォルダパス = 引フォルダパス
        新要素.オリジナル名 = 文字列フォルダ名取得(引フォルダパス)
        設定.Default.お気に入りツリー.Add(新要素)
        設定.Default.Save()
        TV更新()
    End Sub

    ''' <summary>
    ''' Removes every entry matching the path, then saves and rebuilds the tree. Nothing happens
    ''' when the list was never created.
    ''' </summary>
    Private Sub お気に入りから除外(引フォルダパス As String)
        If IsNothing(設定.Default.お気に入りツリー) Then Exit Sub
        設定.Default.お気に入りツリー.RemoveAll(Function(要素) 要素 IsNot Nothing AndAlso 判定フォルダパス比較(要素.フォルダパス, 引フォルダパス))
        設定.Default.Save()
        TV更新()
    End Sub

    ''' <summary>
    ''' Every context-menu handler in this file gets its folder through 右クリックのフォルダパス, so tiles and
    ''' tree nodes behave the same.
    ''' </summary>
    Private Sub CMSフォルダ_お気追加BTN_Click(sender As Object, e As EventArgs) Handles CMSフォルダ_お気追加BTN.Click
        お気に入りに追加(右クリックのフォルダパス())
    End Sub

    Private Sub CMSお気に_除外_Click(sender As Object, e As EventArgs) Handles CMSお気に_除外.Click
        お気に入りから除外(右クリックのフォルダパス())
    End Sub
#End Region

#Region "クイック仕分けボタン"
    Private Sub クイック登録_Click(sender As Object, e As EventArgs) Handles CMSアル_クイック登録BTN1.Click, cmsフォルダ_クイック追加BTN1.Click
        クイックコマンド_追加_CMSから()
    End Sub

    Private Sub クイック登録固定_Click(sender As Object, e As EventArgs) Handles CMSアル_クイック登録BTN3.Click, cmsフォルダ_クイック追加BTN3.Click
        クイックコマンド_追加_CMSから(True)
    End Sub

    ''' <summary>
    ''' クイック仕分けボタンをマイピクチャとマイドキュメントに戻す。【固定タイプ】は残す
    ''' </summary>
    Private Sub クイックリセット_Click(sender As Object, e As EventArgs) Handles CMSアル_クイック登録BTN2.Click, cmsフォルダ_クイック追加BTN2.Click
        ' Confirmation dialog 14 is skipped once 確認14 is set, and any result other than OK cancels
        ' the reset.
        If Not 設定.Default.確認14 Then
            If New 確認ダイアログ(14).ShowDialog() <> DialogResult.OK Then Exit Sub
        End If
        クイックボタンを全部リセット()
    End Sub

    ''' <summary>
    ''' Keeps the nodes marked 固定 and rebuilds the list. Each kept node is then added back at the
    ''' end, after any entry with the same path is removed, so no path appears twice.
    ''' </summary>
    Private Sub クイックボタンを全部リセット()
        ' The fixed nodes are collected before クイックリスト_newして_マイ登録 runs, because that call rebuilds
        ' the list.
        Dim 固定ノードリスト As New List(Of クイックフォルダノード)
        If IsNothing(設定.Default.クイックフォルダリスト) = False Then
            固定ノードリスト = 設定.Default.クイックフォルダリスト.FindAll(Function(ノード) ノード IsNot Nothing AndAlso ノード.固定)
        End If
        クイックリスト_newして_マイ登録()
        For Each 固定ノード As クイックフォルダノード In 固定ノードリスト
            設定.Default.クイックフォルダリスト.RemoveAll(Function(ノード) 判定フォルダパス比較(ノード.パス, 固定ノード.パス))
            設定.Default.クイックフォルダリスト.Add(固定ノード)
        Next
        設定.Default.Save()
        プラ_仕分けストリップ.ボタン更新()
    End Sub

#End Region

#Region "アルバム（本棚）"
    ''' <summary>
    ''' 今開いているフォルダをアルバムとして本棚に登録する
    ''' </summary>
    Public Sub 新しいアルバム作成ボタンを押した()
        アルバムを本棚に追加(設定.Default.dir現在)
    End Sub

    ''' <summary>
    ''' フォルダを 設定.新アルバムパスツリー に登録する。登録済みなら何もしない
    ''' </summary>
    Private Sub アルバムを本棚に追加(引フォルダパス As String)
        ' Follows the same pattern as お気に入りに追加, but this list holds plain path strings.
        If Not Directory.Exists(引フォルダパス) Then
            MsgBox("フォルダが見つかりません")
            Exit Sub
        End If
        If IsNothing(設定.Default.新アルバムパスツリー) Then 設定.Default.新アルバムパスツリー = New List(Of String)
        If 設定.Default.新アルバムパスツリー.Exists(Function(パス) 判定フォルダパス比較(パス, 引フォルダパス)) Then Exit Sub

        設定.Default.新アルバムパスツリー.Add(引フォルダパス)
        設定.Default.Save()
        TV更新()
    End Sub

    ''' <summary>
    ''' Removes all paths matching by 判定フォルダパス比較, then saves and rebuilds the tree. Nothing happens
    ''' when the list was never created.
    ''' </summary>
    Private Sub アルバムを本棚から除外(引フォルダパス As String)
        If IsNothing(設定.Default.新アルバムパスツリー) Then Exit Sub
        設定.Default.新アルバムパスツリー.RemoveAll(Function(パス) 判定フォルダパス比較(パス, 引フォルダパス))
        設定.Default.Save()
        TV更新()
    End Sub

    ''' <summary>
    ''' アルバム画面を開く。写真の並べ替えでフォルダ画面に戻るときはそのフォルダを読み込む
    ''' </summary>
    Private Sub アルバム画面を開く(引アルバムパス As String)
        If Not Directory.Exists(引アルバムパス) Then
            MsgBox("フォルダが見つかりません")
            Exit Sub
        End If
        ' The album is read fresh from the folder each time the dialog is opened.
        Dim アルバム As New アルバム型
        アルバム.読込(引アルバムパス)
        Dim 画面 As New アルバム編集フォーム(アルバム, IL1)
        画面.ShowDialog()
        ' When the closed dialog's flag is set, the current folder is reloaded in the main view.
        If 画面.並べ替えにフォルダに戻るぞ Then PictLoad(設定.Default.dir現在)
    End Sub

    ''' <summary>
    ''' 本棚モード（本棚に登録したアルバムを本のように並べる画面）
    ''' </summary>
    Private Sub 本棚モードを開く()
        はじめての説明(30)
        Dim 本棚 As New 本棚フォーム(IL1)
        本棚.ShowDialog()
        If 本棚.並べ替えにフォルダに戻るぞ Then PictLoad(設定.Default.dir現在)
    End Sub

    Public Sub コマンドプレゼン２本棚モードで作る()
        ' The button is coloured pink while the two message boxes and the help are shown. Its old
        ' colour is restored afterwards.
        Dim 元の色 As Color = TSB本棚モード新.BackColor
        TSB本棚モード新.BackColor = Color.HotPink
        MsgBox(
    "－－－－－－－－－－－－－－－－－－－－－" & vbCrLf &
        "　　本棚モードとは？　　" & vbCrLf &
        "－－－－－－－－－－－－－－－－－－－－－" & vbCrLf & vbCrLf &
        "●本棚に登録したアルバムを" & vbCrLf &
        "　本のように並べて表示します" & vbCrLf & vbCrLf &
        "●本をダブルクリックするとアルバム画面が開きます" & vbCrLf)
        MsgBox(
    "アルバムはフォルダの右クリック" & vbCrLf &
        "「本棚に追加（アルバムとして登録）」で本棚に並びます" & vbCrLf & vbCrLf &
        "画面上のピンクの" & vbCrLf &
        "「本棚モード」ボタンを押してください", MsgBoxStyle.OkOnly)

        Dim hlp As New 説明PDF表示クラス
        hlp.プレゼン２写真帳にするを表示する(False)
        TSB本棚モード新.BackColor = 元の色
    End Sub

    Private Sub TSB本棚モード新_Click(sender As Object, e As EventArgs) Handles TSB本棚モード新.Click, ToolStripMenuItem57.Click
        本棚モードを開く()
    End Sub

    Private Sub CMSフォルダ_アル追加BTN_Click(sender As Object, e As EventArgs) Handles CMSフォルダ_アル追加BTN.Click
        アルバムを本棚に追加(右クリックのフォルダパス())
    End Sub

    Private Sub CMSキング_本棚から除外_Click(sender As Object, e As EventArgs) Handles CMSキング_本棚から除外.Click
        アルバムを本棚から除外(右クリックのフォルダパス())
    End Sub

    Private Sub CMSキング_アルバム画面開く_Click(sender As Object, e As EventArgs) Handles CMSキング_アルバム画面開く.Click
        アルバム画面を開く(右クリックのフォルダパス())
    End Sub
#End Region

#Region "アルバムのフォルダ"
    ''' <summary>
    ''' 親フォルダ（写真帳にするフォルダ）に登録していれば外し、していなければ登録する
    ''' </summary>
    Private Sub 親フォルダ切替(引フォルダパス As String)
        ' Nothing is changed when settings files are not to be created, and the shared message is
        ' shown instead.
        If 設定.Default.設定ファイルを生成しない Then
            共有.保存できないメッセージ()
            Exit Sub
        End If
        ' Only folders inside a registered album can become parent folders. The album is read,
        ' changed and saved back as a whole.
        Dim アルバム As アルバム型 = 所属アルバム取得(引フォルダパス)
        If アルバム Is Nothing Then
            MsgBox("アルバムのフォルダではありません")
            Exit Sub
        End If

        ' Acts as a toggle: a matching entry is removed through the album's own method, otherwise
        ' the path is added.
        If アルバム.パブ_親フォルダフルパスリスト.Exists(Function(親) 判定フォルダパス比較(親, 引フォルダパス)) Then
            アルバム.指定フォルダリストを親フォルダから除外する(New List(Of String) From {引フォルダパス})
        Else
            アルバム.パブ_親フォルダフルパスリスト.Add(引フォルダパス)
        End If
        アルバム.保存()
        TV更新()
    End Sub

    ''' <summary>
    ''' フォルダのすぐ下のフォルダを全部親フォルダにする。そのフォルダ自身とその下の登録は外す
    ''' </summary>
    Private Sub 親フォルダの一括登録(引フォルダパス As String)
        If 設定.Default.設定ファイルを生成しない Then
            共有.保存できないメッセージ()
            Exit Sub
        End If
        Dim アルバム As アルバム型 = 所属アルバム取得(引フォルダパス)
        If アルバム Is Nothing Then
            MsgBox("アルバムのフォルダではありません")
            Exit Sub
        End If

        Dim 順 As New フォルダ順配列クラス
        順.読込(引フォルダパス, False)
        Dim 子フォルダリスト As New List(Of String)
        ' Child folders come in folder-name order from フォルダ順配列クラス. The trash folder, whose name
        ' comes from a resource string, is left out.
        For Each 子 As String In 順.フルパスリスト_フォルダ名順から
            If Path.GetFileName(子) = My.Resources.ゴミ箱フォルダの名称 Then Continue For
            子フォルダリスト.Add(子)
        Next
        ' If there are no subfolders, or only the trash folder, the command stops with a message.
        If 子フォルダリスト.Count = 0 Then
            MsgBox("サブフォルダがありません")
            Exit Sub
        End If
        If MsgBox(文字列フォルダ名取得(引フォルダパス) & " の中の" & vbCrLf &
                  子フォルダリスト.Count & "個のフォルダを親フォルダ（写真帳）に登録します" & vbCrLf & vbCrLf &
                  "このフォルダ以下の今の登録は外れます。よろしいですか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        アルバム.パブ_親フォルダフルパスリスト.RemoveAll(Function(親) 判定親子関係(引フォルダパス, 親) = 0 Or 判定親子関係(引フォルダパス, 親) = 1)
        アルバム.パブ_親フォルダフルパスリスト.AddRange(子フォルダリスト)
        アルバム.保存()
        TV更新()
    End Sub

    ''' <summary>
    ''' フォルダの設定（親フォルダか、赤目印、メモ、２枚つづり）
    ''' </summary>
    Private Sub フォルダ属性ダイアログ呼び出し(引フォルダパス As String)
        If 設定.Default.設定ファイルを生成しない Then
            共有.保存できないメッセージ()
            Exit Sub
        End If
        Dim アルバム As アルバム型 = 所属アルバム取得(引フォルダパス)
        If アルバム Is Nothing Then
            MsgBox("アルバムのフォルダではありません")
            Exit Sub
        End If
        Dim ダイアログ As New フォルダ属性ダイアログクラス(引フォルダパス, アルバム)
        ' The tree is rebuilt only when the dialog closes with OK.
        If ダイアログ.ShowDialog() = DialogResult.OK Then TV更新()
    End Sub

    ''' <summary>
    ''' フォルダの中のフォルダの並び順を変える
    ''' </summary>
    Private Sub フォルダ並べ替えダイアログ呼び出し(引フォルダパス As String)
        ' Unlike the other folder commands here, no album membership is checked before opening
        ' this dialog.
        If 設定.Default.設定ファイルを生成しない Then
            共有.保存できないメッセージ()
            Exit Sub
        End If
        はじめての説明(16)
        Dim ダイアログ As New フォルダ並べ替えダイアログ(引フォルダパス)
        If ダイアログ.ShowDialog() = DialogResult.OK Then TV更新()
    End Sub

    Private Sub CMSアル_親切替BTN_Click(sender As Object, e As EventArgs) Handles CMSアル_親切替BTN.Click
        親フォルダ切替(右クリックのフォルダパス())
    End Sub

    Private Sub ToolStripMenuItem11_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem11.Click
        親フォルダの一括登録(右クリックのフォルダパス())
    End Sub

    Private Sub CMSアル_プロパBTN_Click(sender As Object, e As EventArgs) Handles CMSアル_プロパBTN.Click
        フォルダ属性ダイアログ呼び出し(右クリックのフォルダパス())
    End Sub

    Private Sub CMSアル_並替BTN_Click(sender As Object, e As EventArgs) Handles CMSアル_並替BTN.Click
        フォルダ並べ替えダイアログ呼び出し(右クリックのフォルダパス())
    End Sub
#End Region

End Class
