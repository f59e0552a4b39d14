''' <summary>
''' 1個のカタログ・写真順ファイルに対応するクラス
''' </summary>
Public Class カタログ要素クラス
    ''' <summary>
    ''' Folder the lists describe. Only 読込 sets it, after confirming the folder exists, and the save
    ''' methods and path building use it.
    ''' </summary>
    Public フォルダパス As String = ""
    Public アルバム配列 As New List(Of String)
    Public 親フォルダ配列 As New List(Of String)
    Public 子フォルダ配列 As New List(Of String)
    Public その他配列 As New List(Of String)
    ''' <summary>
    ''' Subfolder names that were not sorted into the album, parent or child lists. How it is filled
    ''' depends on whether the folder lies in a new-album tree.
    ''' </summary>
    Public フォルダ配列 As New List(Of String)
    ''' <summary>
    ''' Ordered entries for the JPEG files in the folder. 各種リスト取得 returns this order, and the save
    ''' methods write it back through フォルダ順配列クラス.
    ''' </summary>
    Public 写真順配列 As New List(Of カタログ保存要素型)
    ''' <summary>
    ''' Gate for 保存. 指定初回保存 and 並べ替え set it and nothing here clears it, so once it is set every
    ''' later 保存 writes.
    ''' </summary>
    Private 保存する As Boolean = False

    Public Enum 名orパス
        F名
        Fパス
    End Enum
    Public Enum 赤緑未
        緑
        赤
        未
        全て
    End Enum

    ''' <summary>
    ''' Writes the current order whatever 保存する holds, but only when the folder exists and
    ''' 標準.判定システム上書込不可ならtrue does not report it as unwritable.
    ''' </summary>
    Public Sub 現状で強制保存()
        If System.IO.Directory.Exists(フォルダパス) = False Then Exit Sub
        If 標準.判定システム上書込不可ならtrue(フォルダパス) = True Then Exit Sub

        ' The folder's order data is loaded first. Its 写真順配列 is then replaced by this instance's
        ' list before saving; the same List object is assigned, not a copy.
        Dim 順クラス As New フォルダ順配列クラス
        順クラス.読込(フォルダパス, False)
        順クラス.写真順配列 = 写真順配列
        順クラス.保存()
    End Sub

    Public Sub 保存()
        If 保存する = True Then
            If System.IO.Directory.Exists(フォルダパス) = False Then Exit Sub
            If 標準.判定システム上書込不可ならtrue(フォルダパス) = True Then Exit Sub

            Dim 順クラス As New フォルダ順配列クラス
            順クラス.読込(フォルダパス, False)
            順クラス.写真順配列 = 写真順配列
            順クラス.保存()
        End If
    End Sub
    ''' <summary>
    ''' Sets the flag for good before saving, so later plain 保存 calls also write.
    ''' </summary>
    Public Sub 指定初回保存()
        保存する = True
        保存()
    End Sub

    ''' <summary>
    ''' On a missing folder it shows a message and returns before clearing anything, so the previous
    ''' folder's lists stay in place.
    ''' </summary>
    Public Sub 読込(ByVal 指定フォルダパス As String)
        If System.IO.Directory.Exists(指定フォルダパス) = False Then
            MsgBox("指定されたフォルダが見つかりません。")
            Exit Sub
        End If

        アルバム配列.Clear()
        親フォルダ配列.Clear()
        子フォルダ配列.Clear()
        フォルダ配列.Clear()
        写真順配列.Clear()
        その他配列.Clear()
        フォルダパス = 指定フォルダパス

        ' Starts from the saved order, which the file loop below then reconciles with the JPEG
        ' files actually present.
        Dim 順クラス As New フォルダ順配列クラス
        順クラス.読込(フォルダパス, False)
        写真順配列 = 順クラス.写真順配列

        Dim ファイルリスト As New List(Of String)
        For Each フルパス As String In System.IO.Directory.GetFiles(フォルダパス)
            Try
                Dim ファイル属性 As System.IO.FileAttributes = System.IO.File.GetAttributes(フルパス)
                ' Hidden files are ignored completely: they are listed neither as photos nor as
                ' other files.
                If (ファイル属性 And System.IO.FileAttributes.Hidden) = System.IO.FileAttributes.Hidden Then Continue For

                Dim 拡張子 As String = System.IO.Path.GetExtension(フルパス).ToUpper
                Dim ファイル名 As String = System.IO.Path.GetFileName(フルパス)
                ' The extension is upper-cased, so .jpg, .Jpeg and similar all count as photos.
                If 拡張子 = ".JPG" OrElse 拡張子 = ".JPEG" Then
                    ファイルリスト.Add(ファイル名)       'jpgファイルのみ抽出する。
                Else
                    ' Files matching the program's own comment, catalog, order, summary, drawing,
                    ' album and bookshelf names or extensions fall through empty branches. Only
                    ' the remaining files go into その他配列.
                    If ファイル名.StartsWith(My.Resources.コメントファイルの頭文字) Then
                    ElseIf ファイル名.StartsWith(My.Resources.カタログファイルの名前) Then
                    ElseIf ファイル名.StartsWith(My.Resources.フォルダ順ファイルの名前) Then
                    ElseIf ファイル名.StartsWith(My.Resources.工事概要ファイルの名前) Then
                    ElseIf ファイル名.EndsWith(My.Resources.図形の拡張子) Then
                    ElseIf ファイル名.EndsWith(My.Resources.豆図の拡張子) Then
                    ElseIf ファイル名.EndsWith(My.Resources.アルバムファイルの拡張子) Then
                    ElseIf ファイル名.EndsWith(My.Resources.本棚ファイルの名前) Then
                    Else
                        その他配列.Add(ファイル名)
                    End If
                End If
            Catch ex As System.IO.PathTooLongException
                ' A path that is too long is skipped rather than aborting the whole scan.
                Continue For
            End Try
        Next
        If IsNothing(ファイルリスト) = False Then
            ファイルリスト.Sort()
        End If
        If IsNothing(その他配列) = False Then
            その他配列.Sort()
        End If

        ' Names to drop are collected first because removing from 写真順配列 inside its own For Each
        ' would throw. Matching ignores case, so an entry A.JPG still matches a file a.jpg.
        Dim 削除対象リスト As New List(Of String)
        For Each 要素 In 写真順配列
            If ファイルリスト.Exists(Function(名) StrComp(名, 要素.ファイル名, CompareMethod.Text) = 0) = False Then
                削除対象リスト.Add(要素.ファイル名)
            End If
        Next
        Dim 抹消アイテム As カタログ保存要素型
        For Each 単一ファイル名 As String In 削除対象リスト
            Predicate_比較名 = 単一ファイル名
            抹消アイテム = 写真順配列.Find(AddressOf Predicate_ファイル名で検索)
            写真順配列.Remove(抹消アイテム)
        Next
        ' New files are appended after the kept entries, in sorted order. Example: a saved order
        ' b, a, x with files a, b, c on disk gives b, a, c.
        For Each 単一ファイル名 As String In ファイルリスト
            Dim 一致 As Boolean = False
            Predicate_比較名 = 単一ファイル名
            Dim タイル要素 As カタログ保存要素型 = 写真順配列.Find(AddressOf Predicate_ファイル名で検索)
            If IsNothing(タイル要素) = True Then
                Dim スロット要素 As New カタログ保存要素型
                スロット要素.ファイル名 = 単一ファイル名
                写真順配列.Add(スロット要素)
            End If
        Next

        Dim フォルダ As System.IO.DirectoryInfo : Dim dir As System.IO.DirectoryInfo : Dim dirs() As System.IO.DirectoryInfo = Nothing
        dir = New System.IO.DirectoryInfo(フォルダパス)
        dirs = dir.GetDirectories()
        ' Hidden subfolders are skipped; the rest go into フォルダ配列 by name and are sorted below.
        For Each フォルダ In dirs
            Dim 格納 As System.IO.FileAttributes = フォルダ.Attributes
            If (格納 And System.IO.FileAttributes.Hidden) = System.IO.FileAttributes.Hidden Then Continue For
            フォルダ配列.Add(フォルダ.Name)
        Next
        If IsNothing(フォルダ配列) = False Then
            フォルダ配列.Sort()
        End If

        Dim 新アルバム判定 As Boolean = False
        Dim 新アルバムパス As String = ""
        ' The setting is created on first use so the loops below can iterate it.
        If IsNothing(設定.Default.新アルバムパスツリー) Then 設定.Default.新アルバムパスツリー = New List(Of String)
        For Each 単なる文字列なら誰でもいい As String In 設定.Default.新アルバムパスツリー
            ' Only results 0 and 1 make this folder part of that album tree. The first such entry
            ' wins, and its path is used below.
            Dim 判定親子関係 As Integer = 標準.判定親子関係(単なる文字列なら誰でもいい, フォルダパス)
            If 判定親子関係 < 0 OrElse 判定親子関係 > 1 Then
                Continue For
            Else
                新アルバム判定 = True
                新アルバムパス = 単なる文字列なら誰でもいい
                Exit For
            End If
        Next
        If 新アルバム判定 = False Then
            For Each アルバム単位フォルダパス As String In 設定.Default.新アルバムパスツリー
                ' Walks backwards so RemoveAt does not shift entries not yet visited. Combined
                ' with Insert(0), the moved names keep ascending order: A, B, C with B and C
                ' matching leaves アルバム配列 as B, C and フォルダ配列 as A.
                For i = フォルダ配列.Count - 1 To 0 Step -1
                    Dim 現在フォルダ名 As String = フォルダ配列(i)
                    Dim 現在フルパス As String = System.IO.Path.Combine(指定フォルダパス, 現在フォルダ名)
                    If 標準.判定フォルダパス比較(アルバム単位フォルダパス, 現在フルパス) = True Then

                        アルバム配列.Insert(0, 現在フォルダ名)
                        フォルダ配列.RemoveAt(i)
                    End If
                Next
            Next
        Else
            Dim アルバム型 As New アルバム型
            アルバム型.読込(新アルバムパス)
            Dim 順クラス2 As New フォルダ順配列クラス
            順クラス2.読込(指定フォルダパス, False)

            ' In the album case, the folder list is rebuilt from the order data's full paths
            ' rather than from the directory scan above.
            Dim 仮想現場内全フォルダフルパス As New List(Of String)(順クラス2.フルパスリスト_フォルダ名順から)
            フォルダ配列.Clear()
            For i = 0 To 仮想現場内全フォルダフルパス.Count - 1
                Dim フルパス As String = 仮想現場内全フォルダフルパス(i)
                ' Each path gets a trailing backslash before it is passed to DirectoryInfo and the
                ' relation checks.
                If フルパス.EndsWith("\") = False Then
                    フルパス &= "\"
                End If

                Dim d As New System.IO.DirectoryInfo(フルパス)
                Dim 判定用フラグ As System.IO.FileAttributes = System.IO.FileAttributes.Hidden
                Dim 現在フラグ As System.IO.FileAttributes = d.Attributes
                Dim 現在フォルダ名 As String = d.Name
                If (現在フラグ And 判定用フラグ) = 判定用フラグ Then
                    Continue For
                Else
                    ' Paths containing the trash folder name go straight into フォルダ配列 without any
                    ' album comparison.
                    If 標準.判定_指定文字列を含む2018(フルパス, My.Resources.ゴミ箱フォルダの名称) Then
                        フォルダ配列.Add(現在フォルダ名)
                    Else
                        Dim 弟フォルダありか As Boolean = False
                        Dim 兄弟フォルダありか As Boolean = False
                        Dim 子フォルダありか As Boolean = False
                        ' Each parent folder of the album is compared with this path. A result of
                        ' 0 or 2 from any of them sends it to 親フォルダ配列 first; otherwise a 1 sends
                        ' it to 子フォルダ配列, and anything else leaves it in フォルダ配列.
                        For Each パブ As String In アルバム型.パブ_親フォルダフルパスリスト
                            Dim 判定戻り値 As Integer = 標準.判定親子関係(パブ, フルパス)
                            Select Case 判定戻り値
                                Case -1 : 弟フォルダありか = True
                                Case 0, 2 : 兄弟フォルダありか = True
                                Case 1 : 子フォルダありか = True
                            End Select
                        Next
                        If 兄弟フォルダありか = True Then
                            親フォルダ配列.Add(現在フォルダ名)
                        ElseIf 子フォルダありか = True Then
                            子フォルダ配列.Add(現在フォルダ名)
                        Else
                            フォルダ配列.Add(現在フォルダ名)
                        End If
                    End If
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Moves the named files as one block next to the drop target. 写真順配列 is rebuilt from a local
    ''' reference to the old list.
    ''' </summary>
    Public Sub 並べ替え(ByVal 引ファイル名ズ As List(Of String), ByVal 引ドロップ先ファイル名 As String)
        If IsNothing(写真順配列) = True Then Exit Sub
        If 写真順配列.Count < 1 Then Exit Sub

        Dim 元写真順配列 As New List(Of カタログ保存要素型)
        元写真順配列 = 写真順配列
        '全データをローカル控えの写真順リストに退避し、リセット。

        写真順配列 = New List(Of カタログ保存要素型)
        Predicate_比較名 = 引ドロップ先ファイル名
        ' A drop target that is not found is treated as index 0.
        Dim 仮ドロップ先index As Integer = 元写真順配列.FindIndex(AddressOf Predicate_ファイル名で検索)
        '仮のドロップ位置をリストから特定
        If 仮ドロップ先index = -1 Then 仮ドロップ先index = 0

        ' Starts at 0 and ends as the largest old index among the moved files.
        Dim 一番下位置の複数ファイルのindex As Integer
        For Each 単一ファイル名 As String In 引ファイル名ズ
            Predicate_比較名 = 単一ファイル名
            If 一番下位置の複数ファイルのindex < 元写真順配列.FindIndex(AddressOf Predicate_ファイル名で検索) Then
                一番下位置の複数ファイルのindex = 元写真順配列.FindIndex(AddressOf Predicate_ファイル名で検索)
            End If
        Next
        Dim 実ドロップ先index As Integer
        ' Stepping back one when a moved file sits below the target puts the block before the
        ' target on an upward drag and after it on a downward one. Example: with a, b, c, d, e,
        ' moving d onto b gives actual index 0 and a, d, b, c, e; moving b onto d gives index 3
        ' and a, c, d, b, e.
        If 一番下位置の複数ファイルのindex > 仮ドロップ先index Then
            実ドロップ先index = 仮ドロップ先index - 1
        Else
            実ドロップ先index = 仮ドロップ先index
        End If

        ' With an unknown target and any moved file past index 0, the index is -1 and the block
        ' goes to the front.
        If 実ドロップ先index >= 0 Then
            '上から仮ドロップ先の直前までで移動させるタイルを含まない場合　追加
            For i = 0 To 実ドロップ先index
                Dim 単一ファイル名 As String = 元写真順配列(i).ファイル名
                If 引ファイル名ズ.Contains(単一ファイル名) = False Then
                    写真順配列.Add(元写真順配列(i))
                End If
            Next
        End If

        ' The block is placed in the order of the argument list, not its old order. Names not in
        ' the list are dropped silently.
        For Each 単一ファイル名 As String In 引ファイル名ズ
            Predicate_比較名 = 単一ファイル名
            Dim 単一要素 As カタログ保存要素型 = 元写真順配列.Find(AddressOf Predicate_ファイル名で検索)
            If IsNothing(単一要素) = False Then
                写真順配列.Add(単一要素)
            End If
        Next

        If 実ドロップ先index + 1 <= 元写真順配列.Count - 1 Then
            For i = 実ドロップ先index + 1 To 元写真順配列.Count - 1
                Dim 単一ファイル名 As String = 元写真順配列(i).ファイル名
                If 引ファイル名ズ.Contains(単一ファイル名) = False Then
                    写真順配列.Add(元写真順配列(i))
                End If
            Next
        End If
        保存する = True
        元写真順配列 = Nothing
    End Sub
    ''' <summary>
    ''' List.Find and FindIndex pass only the element, so the name to match is read from the shared
    ''' field Predicate_比較名. Each caller must set that field immediately before the call. The
    ''' comparison ignores case.
    ''' </summary>
    Private Shared Function Predicate_ファイル名で検索(ByVal カタ As カタログ保存要素型) As Boolean
        If StrComp(カタ.ファイル名, Predicate_比較名, CompareMethod.Text) = 0 Then Return True
        Return False
    End Function
    Private Shared Predicate_比較名 As String = ""
    ''' <summary>
    ''' Accepts an entry only if 標準.判定Exists reports exactly 1 for its path and the file has a JPG
    ''' or JPEG extension. Only 緑 adds a further test, which reads the file's properties and
    ''' requires yohi = 1; 赤, 未 and 全て accept every such file.
    ''' </summary>
    Private Function タイル緑チェック判定(ByVal カタ As カタログ保存要素型, ByVal 緑チェック As 赤緑未) As Boolean
        Dim ファイルフルパス As String = System.IO.Path.Combine(フォルダパス, カタ.ファイル名)
        Dim ファイル数 As Integer = 標準.判定Exists(ファイルフルパス)
        If ファイル数 <> 1 Then Return False

        Dim 拡張子 As String = System.IO.Path.GetExtension(ファイルフルパス).ToUpper
        If 拡張子 <> ".JPG" AndAlso 拡張子 <> ".JPEG" Then Return False

        If 緑チェック = 赤緑未.緑 Then
            Dim ファイルインスタンス As New ファイルプロパティクラス(ファイルフルパス)
            ファイルインスタンス.読込("")
            If ファイルインスタンス.yohi = 1 Then
                Return True
            End If
        Else
            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' Returns entries in photo order, skipping Nothing entries and those rejected by タイル緑チェック判定.
    ''' Each result is either the bare name or a path combined with フォルダパス.
    ''' </summary>
    Public Function 各種リスト取得(ByVal フルパスか名前 As 名orパス, ByVal 緑チェック As 赤緑未) As List(Of String)
        Dim 戻り値 As New List(Of String)
        For i = 0 To 写真順配列.Count - 1
            Dim クリップ As カタログ保存要素型 = 写真順配列(i)
            If IsNothing(クリップ) = False Then
                If タイル緑チェック判定(クリップ, 緑チェック) Then
                    Select Case フルパスか名前
                        Case 名orパス.Fパス
                            Dim ファイルフルパス As String = System.IO.Path.Combine(フォルダパス, クリップ.ファイル名)
                            戻り値.Add(ファイルフルパス)

                        Case 名orパス.F名
                            戻り値.Add(クリップ.ファイル名)
                    End Select
                End If
            End If
        Next
        Return 戻り値
    End Function

    ''' <summary>
    ''' Appends each name not yet in the order, ignoring case. A name repeated in the argument is
    ''' added only once, because the first copy is already in the list when the second is checked.
    ''' It does not set 保存する.
    ''' </summary>
    Friend Sub 写真順追加(ByVal 追加ファイル名リスト As List(Of String))
        For i = 0 To 追加ファイル名リスト.Count - 1
            Dim 単一ファイル名 As String = 追加ファイル名リスト(i)
            Dim 追加する As Boolean = False
            Predicate_比較名 = 単一ファイル名
            Dim 写真順要素 As カタログ保存要素型 = 写真順配列.Find(AddressOf Predicate_ファイル名で検索)
            If IsNothing(写真順要素) = True Then
                Dim 追加アイテム As New カタログ保存要素型
                追加アイテム.ファイル名 = 単一ファイル名
                写真順配列.Add(追加アイテム)
            Else
            End If
        Next
    End Sub
End Class


''' <summary>
''' A single order entry that holds just the file name and is marked Serializable.
''' </summary>
<Serializable>
Public Class カタログ保存要素型
    Public ファイル名 As String
End Class
