''' <summary>
''' 画面に並べた MiniPict の一覧。並び順は画面の並び順。
''' 読込系の処理は、引数の時間文字列が モジュ_重複実行チェック用時間文字列 と違ったら
''' （あとから別の読込が始まったら）途中でやめる。
''' </summary>
Public Class タイルズ
    Inherits List(Of MiniPict)

    ''' <summary>
    ''' Selects whether 各種リスト取得 returns each tile's full path (Fパス) or its name (F名).
    ''' </summary>
    Public Enum 名orパス
        Fパス
        F名
    End Enum
    Public Enum ファフォJPG
        JPG
        フォ
    End Enum
    Public Enum 選択必要
        全て
        選択中
    End Enum
    ''' <summary>
    ''' カタログ要素クラス.赤緑未 と同じ並び。緑は要否 1、赤は 2、未は 0。
    ''' </summary>
    Public Enum 赤緑未
        緑
        赤
        未
        全て
    End Enum

    ''' <summary>
    ''' ファイルを割り当てたタイルだけを並び順に返す。
    ''' </summary>
    Public Function 各種リスト取得(ByVal 引名orパス As 名orパス, ByVal 引ファフォ As ファフォJPG, ByVal 引選択 As 選択必要, ByVal 引赤緑未 As 赤緑未) As List(Of String)
        ' Tiles are tested in screen order, so the returned list keeps the on-screen order; a tile
        ' goes in only if it passes every filter below.
        Dim 戻り値 As New List(Of String)
        For Each タイル As MiniPict In Me
            ' A tile with no file assigned is skipped whatever the other arguments are.
            If タイル.Fパス = "" Then Continue For
            ' JPGです must match the requested kind: JPG keeps only photo tiles, フォ keeps only the
            ' other tiles.
            If タイル.JPGです <> (引ファフォ = ファフォJPG.JPG) Then Continue For
            If 引選択 = 選択必要.選択中 And タイル.枠.Checked = False Then Continue For

            ' 全て has no Case here, so it applies no mark filter. 緑, 赤 and 未 keep 要否 values 1, 2
            ' and 0.
            Select Case 引赤緑未
                Case 赤緑未.緑
                    If タイル.要否 <> 1 Then Continue For
                Case 赤緑未.赤
                    If タイル.要否 <> 2 Then Continue For
                Case 赤緑未.未
                    If タイル.要否 <> 0 Then Continue For
            End Select

            Select Case 引名orパス
                Case 名orパス.Fパス
                    戻り値.Add(タイル.Fパス)
                Case 名orパス.F名
                    戻り値.Add(タイル.F名)
            End Select
        Next
        Return 戻り値
    End Function

#Region "選択"
    Public Sub サムネイルすべて選択解除()
        For Each タイル As MiniPict In Me
            タイル.タイル選択解除()
        Next
    End Sub

    ''' <summary>
    ''' 写真もフォルダも、ファイルを割り当てたタイルはすべて選択する。
    ''' </summary>
    Public Sub サムネイルすべて選択_全部()
        For Each タイル As MiniPict In Me
            If タイル.Fパス <> "" Then
                タイル.タイル選択()
            End If
        Next
    End Sub

    Public Sub サムネイルドラッグ選択解除()
        For Each タイル As MiniPict In Me
            タイル.ドラッグ選択解除()
        Next
    End Sub

    ''' <summary>
    ''' いま選択中のタイルから、クリックしたタイルまでを続けて選択する。
    ''' クリックしたタイルより前に選択があれば最初の選択から、なければ最後の選択までが範囲。
    ''' </summary>
    Public Sub シフト押しながらクリック(ByVal 引F名 As String)
        ' The clicked tile is found by name, so the first tile with that F名 is used. With no
        ' match, nothing changes.
        Dim クリック位置 As Integer = FindIndex(Function(タイル) タイル.F名 = 引F名)
        If クリック位置 < 0 Then Return

        ' With no checked tile there is no anchor, so a shift-click selects nothing.
        Dim 最初の選択 As Integer = FindIndex(Function(タイル) タイル.枠.Checked)
        If 最初の選択 < 0 Then Return

        Dim 始め As Integer = 最初の選択
        Dim 終わり As Integer = クリック位置
        ' Example: checked tiles at 2 and 5. A click on 8 selects 2..8, and a click on 0 selects
        ' 0..5. A click on 3 selects 2..3, because the first selection is before it.
        If クリック位置 < 最初の選択 Then
            始め = クリック位置
            終わり = FindLastIndex(Function(タイル) タイル.枠.Checked)
        End If

        For i = 始め To 終わり
            ' Empty tiles inside the range are left unselected.
            If Me(i).Fパス <> "" Then
                Me(i).タイル選択()
            End If
        Next
    End Sub

    ''' <summary>
    ''' 名前（F名）がリストにあるタイルだけを選択した状態にする。
    ''' </summary>
    Public Sub 選択ファイルを再選択(ByVal 引F名リスト As List(Of String))
        For Each タイル As MiniPict In Me
            ' List.Contains compares names exactly, case included. Tiles not in the list, and
            ' tiles with no file, are deselected.
            If タイル.Fパス <> "" And 引F名リスト.Contains(タイル.F名) Then
                タイル.タイル選択()
            Else
                タイル.タイル選択解除()
            End If
        Next
    End Sub
#End Region

#Region "読込"
    ''' <summary>
    ''' 頁をめくる前に、すべてのタイルのファイル割当と表示を消す。
    ''' </summary>
    Public Sub 初期化()
        For Each タイル As MiniPict In Me
            タイル.表示内容初期化()
        Next
    End Sub

    ''' <summary>
    ''' 引一枚読んだら：一枚ごとに呼ぶ（進み具合の通知）
    ''' </summary>
    Public Sub 低画質サムネイルに更新(ByVal 引時間 As String, Optional ByVal 引一枚読んだら As Action = Nothing)
        ' 写真のタイル returns a new list from FindAll, so the loop walks a fixed set of photo tiles.
        ' DoEvents lets a newer load start and change モジュ_重複実行チェック用時間文字列; the check on the next
        ' tile then stops this loop.
        For Each タイル As MiniPict In 写真のタイル()
            If 中断します(引時間) Then Exit Sub
            タイル.低画質サムネイル読込()
            If 引一枚読んだら IsNot Nothing Then 引一枚読んだら()
            Application.DoEvents()
        Next
    End Sub

    Public Sub 高画質サムネイルに更新(ByVal 引時間 As String, Optional ByVal 引一枚読んだら As Action = Nothing)
        For Each タイル As MiniPict In 写真のタイル()
            If 中断します(引時間) Then Exit Sub
            タイル.高画質サムネイル読込()
            If 引一枚読んだら IsNot Nothing Then 引一枚読んだら()
            Application.DoEvents()
        Next
    End Sub

    Public Sub 図形読込(ByVal 引時間 As String)
        ' Unlike the two thumbnail loops, this loop and the ones below never call DoEvents. Within
        ' one call the check therefore only sees a change made by the tile method itself.
        For Each タイル As MiniPict In 写真のタイル()
            If 中断します(引時間) Then Exit Sub
            タイル.図形読込()
        Next
    End Sub

    Public Sub 豆図読込(ByVal 引時間 As String)
        For Each タイル As MiniPict In 写真のタイル()
            If 中断します(引時間) Then Exit Sub
            タイル.豆図読込()
        Next
    End Sub

    Public Sub 写真の情報を更新(ByVal 引時間 As String)
        For Each タイル As MiniPict In 写真のタイル()
            If 中断します(引時間) Then Exit Sub
            タイル.写真情報読込()
        Next
    End Sub

    ''' <summary>
    ''' 文字欄にフォルダ名を自動で足しているときは、足した文字が保存されないよう編集させない。
    ''' </summary>
    Public Sub コメント欄を編集不可能にする(ByVal 引時間 As String)
        For Each タイル As MiniPict In 写真のタイル()
            If 中断します(引時間) Then Exit Sub
            タイル.文字欄編集不可()
        Next
    End Sub

    ''' <summary>
    ''' 他の画面で文字を変えた写真のタイルを読み直す。
    ''' </summary>
    Public Sub サムネイル_指定タイルの情報更新(ByVal 引フルパス As String)
        For Each タイル As MiniPict In 指定パスのタイル(引フルパス)
            タイル.写真情報読込()
        Next
    End Sub

    ''' <summary>
    ''' 他の画面で目印を変えた写真のタイルに、その目印を表示する（ファイルは書かない）。
    ''' </summary>
    Public Sub サムネイル_指定タイルの要否切り替え(ByVal 引フルパス As String, ByVal 引要否 As Integer)
        For Each タイル As MiniPict In 指定パスのタイル(引フルパス)
            タイル.要否表示(引要否)
        Next
    End Sub

    Private Function 写真のタイル() As List(Of MiniPict)
        Return FindAll(Function(タイル) タイル.JPGです)
    End Function

    Private Function 指定パスのタイル(ByVal 引フルパス As String) As List(Of MiniPict)
        ' The path comparison ignores case, and tiles with no file never match, even when 引フルパス is
        ' empty.
        Return FindAll(Function(タイル) タイル.Fパス <> "" And StrComp(タイル.Fパス, 引フルパス, CompareMethod.Text) = 0)
    End Function

    Private Function 中断します(ByVal 引時間 As String) As Boolean
        ' Any mismatch counts as cancellation; the time string is only compared, never parsed.
        Return 引時間 <> モジュ_重複実行チェック用時間文字列
    End Function
#End Region
End Class
