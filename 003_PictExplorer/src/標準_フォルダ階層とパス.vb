' Helpers built around backslash-separated folder paths: splitting a file path into segments for
' caption and title text, counting separators to get depth, and walking folder trees depth-first
' to build lists of folder entries or path strings. The walks skip folders whose path or name
' matches the resource-held trash-folder name. Several of them filter results against an album
' object's parent-folder list, in a mode chosen by フォルダ回帰条件. The photo-list functions pass those
' folder lists to カタログ要素クラス and collect full paths per folder. The module also holds image
' brightening, form-wide enable and disable, TreeNode ancestor lookup, invalid-character
' replacement and builders for fixed application folder paths.
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic
Imports System
Imports System.IO
Imports System.Type
Imports System.Drawing.Drawing2D
Imports System.Management

Imports System.Security.Cryptography
Imports System.Xml.Serialization
Imports System.Math

Partial Module 標準


    ''' <summary>
    ''' The path is split on backslashes with empty entries dropped, so "C:\A\B\x.jpg" gives C:, A,
    ''' B, x.jpg (Count 4, last folder at index 2). 指定階層 acts as a mode code. Values 0 to 149 join
    ''' the segments from that index through the last folder. Values 151 to 249 return the folder
    ''' name from 文字列フォルダ名取得fromファイルパス. Values 951 to 1049 pick one segment at 指定階層 - 1000. Any
    ''' non-empty result ends with CRLF.
    ''' </summary>
    Public Function 文字列パスをコメント文字列変換(引数ファイルパス As String, 指定階層 As Integer) As String

        If 指定階層 < 0 Then Return ""

        Dim 区分線 = New String() {"\"}
        Dim 分解 = 引数ファイルパス.Split(区分線, System.StringSplitOptions.RemoveEmptyEntries)

        Dim リスト = New List(Of String)
        リスト.AddRange(分解)

        Dim i = ""

        ' The upper bound keeps the mode codes of 150 and above out of this range check.
        If (リスト.Count - 2) < 指定階層 And 指定階層 < 150 Then         '.Count - 2 はファイル名の手前のフォルダ位置

            Return ""

        ElseIf 150 < 指定階層 And 指定階層 < 250 Then

            i = 文字列フォルダ名取得fromファイルパス(引数ファイルパス)

        ElseIf 950 < 指定階層 And 指定階層 < 1050 Then
            ' With the example path, 1002 gives k = 2 and returns "B"; codes 951 to 999 make k
            ' negative and yield an empty result.
            Dim k = 指定階層 - 1000
            If k > -1 Then
                i = リスト.Item(k)
            Else
                i = ""
            End If

        Else

            ' With the example path and 指定階層 = 1, this runs k = 1..2 and builds "A" CRLF "B". For
            ' 150 or for 250 to 950, the start usually exceeds Count - 2, so the loop does nothing
            ' and "" is returned.
            For k = 指定階層 To リスト.Count - 2

                If i = "" Then

                    i = リスト.Item(k)

                Else

                    i = i & vbCrLf & リスト.Item(k)

                End If

            Next
        End If

        If i = "" Then

            Return ""

        End If

        ' The trailing CRLF lets callers append several captions line by line.
        Return i & vbCrLf

    End Function

    ''' <summary>
    ''' Uses the same split and mode codes as the caption function, but returns a single segment
    ''' instead of a joined range. Values outside 151 to 249 are used directly as a segment index,
    ''' so 2 with "C:\A\B\x.jpg" gives "B" plus CRLF.
    ''' </summary>
    Public Function 文字列パスをタイトル文字列変換(引数ファイルパス As String, 指定階層 As Integer) As String

        If 指定階層 < 0 Then Return ""

        Dim 区分線 = New String() {"\"}
        Dim 分解 = 引数ファイルパス.Split(区分線, System.StringSplitOptions.RemoveEmptyEntries)

        Dim リスト = New List(Of String)
        リスト.AddRange(分解)

        Dim i = ""

        If (リスト.Count - 2) < 指定階層 And 指定階層 < 150 Then         '.Count - 2 はファイル名の手前のフォルダ位置

            Return ""

        ElseIf 150 < 指定階層 And 指定階層 < 250 Then

            i = 文字列フォルダ名取得fromファイルパス(引数ファイルパス)

        Else

            If 指定階層 > -1 Then
                i = リスト.Item(指定階層)
            Else
                i = ""
            End If

        End If

        If i = "" Then

            Return ""

        End If

        Return i & vbCrLf

    End Function

    ''' <summary>
    ''' Because empty entries are removed, leading, trailing or doubled backslashes add no empty
    ''' items; "C:\A\\B\" gives C:, A, B.
    ''' </summary>
    Public Function 文字列フォルダパス分解フォルダ名リスト(引数パス As String) As List(Of String)

        Dim 区分線 = New String() {"\"}
        Dim 分解 = 引数パス.Split(区分線, System.StringSplitOptions.RemoveEmptyEntries)

        Dim リスト = New List(Of String)
        リスト.AddRange(分解)

        Return リスト

    End Function

    Friend Function 判定ボツ箱下位フォルダです(フォルダパス As String) As Boolean

        Return 判定_指定文字列を含む2018(フォルダパス, My.Resources.ゴミ箱フォルダの名称)

    End Function

    ''' <summary>
    ''' Builds the prefix made of segments 0 through 引階層, each followed by a backslash. "C:\A\B\C"
    ''' with 1 gives "C:\A\". An index past the last segment gives "", and a negative one skips the
    ''' loop and also gives "".
    ''' </summary>
    Public Function 文字列指定階層までのパス(引数パス As String, 引数階層 As Integer) As String

        Dim 区分線 = New String() {"\"}
        Dim 分解 = 引数パス.Split(区分線, System.StringSplitOptions.RemoveEmptyEntries)

        Dim r = ""

        For i = 0 To 引数階層

            If 引数階層 > 分解.Length - 1 Then Return ""

            r = r & 分解(i) & "\"

        Next

        Return r

    End Function

    ''' <summary>
    ''' Counts non-empty segments, including the drive, so "C:\A\B\" and "C:\A\B" both give 3.
    ''' </summary>
    Public Function パスの持つフォルダの階層(引数パス As String) As Integer

        Dim 区分線 = New String() {"\"}
        Dim 分解 = 引数パス.Split(区分線, System.StringSplitOptions.RemoveEmptyEntries)

        Dim リスト = New List(Of String)
        リスト.AddRange(分解)

        Return リスト.Count

    End Function

    ''' <summary>
    ''' Returns a new list in which every entry ends with a backslash; reassigning v changes only
    ''' the added string, not the source list.
    ''' </summary>
    Public Function コピーListOf円付String(引リスト As List(Of String)) As List(Of String)

        Dim 戻り = New List(Of String)
        For Each v In 引リスト
            If Not (v.EndsWith("\")) Then v = v & "\"
            戻り.Add(v)
        Next

        Return 戻り

    End Function

    ''' <summary>
    ''' The new list holds the same items, so adding or removing on one list does not change the
    ''' other.
    ''' </summary>
    Public Function コピーListOfString(引リスト As List(Of String)) As List(Of String)

        Dim w = 引リスト.ToArray
        Dim 戻り = New List(Of String)(w)

        Return 戻り

    End Function

    Public Function コピーListOfフォルダ要素型(引リスト As List(Of フォルダ要素型)) As List(Of フォルダ要素型)

        Dim w = 引リスト.ToArray
        Dim 戻り = New List(Of フォルダ要素型)(w)

        Return 戻り

    End Function

    Public Function コピーListOfタイルズ(引リスト As List(Of MiniPict)) As List(Of MiniPict)

        Dim w = 引リスト.ToArray
        Dim 戻り = New List(Of MiniPict)(w)

        Return 戻り

    End Function

    ''' <summary>
    ''' Copies Source onto a new bitmap of the same size and then overlays a full-size rectangle.
    ''' The rectangle is white when Alpha is positive and black otherwise, with opacity |Alpha| out
    ''' of 255. So 128 blends about half-way toward white, and 0 leaves the image unchanged. The
    ''' caller owns the returned bitmap.
    ''' </summary>
    Public Function Brighten(ByVal Source As System.Drawing.Image, ByVal Alpha As Integer) As System.Drawing.Bitmap
        If IsNothing(Source) Then
            Throw New NullReferenceException("Sourceに値が設定されていません。")
        End If
        If Alpha < -255 OrElse 255 < Alpha Then
            Throw New ArgumentException("Alphaは-255 から255 の範囲で指定してください。")
        End If

        'Bitmapオブジェクトとそれに関連付けられるGraphicsオブジェクトの作成
        Dim bmp As New System.Drawing.Bitmap(Source.Width, Source.Height)
        Using g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(bmp)
        '画像の描画
        g.DrawImage(Source, New System.Drawing.Point(0, 0))

        ' A negative Alpha is negated because Color.FromArgb needs an alpha value from 0 to 255.
        If Alpha > 0 Then   '明度を上げる

            Using b As New System.Drawing.SolidBrush(System.Drawing.Color.FromArgb(Alpha, 255, 255, 255))
                g.FillRectangle(b, Source.GetBounds(System.Drawing.GraphicsUnit.Pixel))
            End Using

        Else                '明度を下げる

            Using b As New System.Drawing.SolidBrush(System.Drawing.Color.FromArgb(-Alpha, 0, 0, 0))
                g.FillRectangle(b, Source.GetBounds(System.Drawing.GraphicsUnit.Pixel))
            End Using

        End If
        End Using

        Return bmp
    End Function

    ''' <summary>
    ''' Touches only the form's direct child controls; controls nested in containers keep their own
    ''' Enabled value.
    ''' </summary>
    Public Sub 有効化(俺 As Form)

        For Each タグ As Control In 俺.Controls

            タグ.Enabled = True

        Next

    End Sub
    Public Sub 無効化(俺 As Form)

        For Each タグ As Control In 俺.Controls

            タグ.Enabled = False

        Next

    End Sub

    ''' <summary>
    ''' Returns a depth-first, pre-order list: each subfolder is followed at once by its own
    ''' descendants, with 階層 set to 1 for direct children and one more per level. A missing folder
    ''' gives an empty list.
    ''' </summary>
    Public Function フォルダ要素リスト取得_フォ以下_フォ順なし(フォルダパス As String, Optional 階層 As Integer = 1) As List(Of フォルダ要素型)

        Dim 戻り = New List(Of フォルダ要素型)

        Dim パス = フォルダパス
        If Not (IO.Directory.Exists(パス)) Then Return 戻り

        Dim メモリ配置いねむ = IO.Directory.GetDirectories(パス)

        ' Array.Sort with the default string comparison fixes the sibling order, since
        ' GetDirectories gives no guaranteed order.
        Array.Sort(メモリ配置いねむ)

        Dim フォルダーイエロー As String
        For Each フォルダーイエロー In メモリ配置いねむ

            ' A trailing backslash keeps the stored paths and the recursive calls in one uniform
            ' form.
            If Not (フォルダーイエロー.EndsWith("\")) Then フォルダーイエロー = フォルダーイエロー & "\"

            Dim info As New DirectoryInfo(フォルダーイエロー)

            ' Hidden folders and trash-named folders are skipped before recursing, so their whole
            ' subtree is left out.
            If (info.Attributes And FileAttributes.Hidden) = FileAttributes.Hidden Then

                ' 非表示のフォルダは対象外
                Continue For

            End If


            If (フォルダーイエロー.Contains(My.Resources.ゴミ箱フォルダの名称)) Then Continue For

            Dim フィールド = New フォルダ要素型
            Dim パーリー = フォルダーイエロー

            フィールド.フォルダパス = フォルダーイエロー
            Dim お化け = New IO.DirectoryInfo(フォルダーイエロー)
            フィールド.階層 = 階層
            フィールド.オリジナル名 = お化け.Name


            戻り.Add(フィールド)

            Dim リストブルー = New List(Of フォルダ要素型)
            リストブルー = フォルダ要素リスト取得_フォ以下_フォ順なし(パーリー, 階層 + 1)

            戻り.AddRange(リストブルー)

        Next

        Return 戻り

    End Function

    ''' <summary>
    ''' Walks in the order given by フォルダ順配列クラス and returns pre-order paths, each ending in a
    ''' separator. Any path containing the trash-folder name is dropped together with its subtree.
    ''' </summary>
    Public Function フォルダ順でフルパスリスト取得_回帰_円付(引フォルダパス As String) As List(Of String)

        Dim 戻り = New List(Of String)

        Dim フォルダ順配列 = New フォルダ順配列クラス
        フォルダ順配列.読込(引フォルダパス, False)            'フォルダ内写真は図面を含む
        Dim フルパスリスト = フォルダ順配列.フルパスリスト_フォルダ名順から

        For Each パス As String In フルパスリスト

            If (パス.Contains(My.Resources.ゴミ箱フォルダの名称)) Then Continue For

            If Not (パス.EndsWith(IO.Path.DirectorySeparatorChar)) Then パス = パス & IO.Path.DirectorySeparatorChar

            戻り.Add(パス)

            Dim 再帰パスリスト = New List(Of String)
            再帰パスリスト = フォルダ順でフルパスリスト取得_回帰_円付(パス)

            戻り.AddRange(再帰パスリスト)

        Next

        Return 戻り

    End Function

    ''' <summary>
    ''' First collects the distinct parent directories of the album's parent folders. Then it hands
    ''' them to the recursive helper starting at level 1, so only branches leading toward those
    ''' folders are descended.
    ''' </summary>
    Public Function リスト取得_順番付親フォルダリスト_更新してから取得(引フォルダパス As String, 引アルバム型 As アルバム型) As List(Of フォルダ要素型)

        Dim 親の親のフルパスリスト = New List(Of String)           '第１親のとりあえず一括処理用の親の親

        '第１親のとりあえず一括処理
        For Each 親 As String In 引アルバム型.パブ_親フォルダフルパスリスト

            If Not (親.EndsWith("\")) Then 親 = 親 & "\"

            ' 親 ends with a separator, so the inner GetParent only strips it; the outer call then
            ' yields the folder's real parent, such as "C:\R" for "C:\R\P\".
            Dim 親の親親 = IO.Directory.GetParent(IO.Directory.GetParent(親).ToString).ToString

            If Not (親の親のフルパスリスト.Contains(親の親親)) Then

                親の親のフルパスリスト.Add(親の親親)
                Continue For

            End If

        Next

        '上記を利用した子の取得、順番を踏まえた並べ 上記を含むので下位年齢が構造上の上位になる
        'メインリストに追加

        Dim 戻り = New List(Of フォルダ要素型)

        Dim 上位フォルダリスト = New List(Of フォルダ要素型)
        上位フォルダリスト = リスト取得_順番付親フォルダリスト_回帰処理含む(引フォルダパス, 引アルバム型, 親の親のフルパスリスト, 1)

        戻り.AddRange(上位フォルダリスト)

        Return 戻り

    End Function


    ''' <summary>
    ''' かんたんはん
    ''' </summary>
    ''' <param name="引フォルダパス"></param>
    ''' <param name="引アルバム型"></param>
    ''' <returns></returns>
    Public Function リスト取得_順番付親フォルダリスト_更新してから取得VER2(引フォルダパス As String, 引アルバム型 As アルバム型) As List(Of フォルダ要素型)
        '以下 元のバージョン VER2として書くときとしてみた
        'という事で属性は取られていますけれども もとのエクスプローラ自体が親フォルダが設定されていないシグナルである事がわかった さらに
        '全体は取得した親フォルダより求めた本棚の親より求めた

        '下記が本物の親のフルパスリスト

        Dim 全体 = New List(Of String)

        全体 = フォルダ順でフルパスリスト取得_回帰_円付(引フォルダパス)
        'ここで 引数のフォルダの円奇数とすると 円付フォルダパスが取れているので これを無制約化してベースカウントを取る

        Dim 階層ベースカウント = 階層取得_フォルダ階数取得_円の個数カウント(引フォルダパス) 'ここで資料パスと本棚パスの１の差が写真は０だったりする

        ' All entries get a trailing separator so they compare equal to the paths from the walk.
        ' List.Contains is case-sensitive and exact.
        Dim 本物の親のフルパスリスト = New List(Of String)
        For Each 内1 As String In 引アルバム型.パブ_親フォルダフルパスリスト

            If Not (内1.EndsWith(IO.Path.DirectorySeparatorChar)) Then 内1 = 内1 & IO.Path.DirectorySeparatorChar

            本物の親のフルパスリスト.Add(内1)

        Next


        ' Keeps the walk order of 全体 but only the paths that exactly match an album parent folder.
        Dim 合体リスト = New List(Of String)

        For Each 内 As String In 全体

            If 本物の親のフルパスリスト.Contains(内) Then 合体リスト.Add(内)

        Next

        'ここで親たちのフォルダ要素クラスが取れた

        Dim 戻り = New List(Of フォルダ要素型)
        Dim 戻り配線 = New List(Of フォルダ要素型)

        For Each 強制配下 As String In 合体リスト

            Dim 戻りフィールド = New フォルダ要素型
            戻りフィールド.フォルダパス = 強制配下
            Dim 自分 = New DirectoryInfo(強制配下)
            ' Depth is relative to the starting folder: with root "C:\R" (2 separators), "C:\R\A\"
            ' has 3 and gets level 1, and "C:\R\A\B\" gets level 2.
            Dim 階層値 = 階層取得_フォルダ階数取得_円の個数カウント(強制配下)
            戻りフィールド.階層 = 階層値 - 階層ベースカウント

            戻りフィールド.オリジナル名 = 自分.Name
            戻り.Add(戻りフィールド)

        Next


        Return 戻り

    End Function

    Public Function 階層取得_フォルダ階数取得_円の個数カウント(引フォルダフルパス As String) As Integer

        Dim 文字列ベース = 引フォルダフルパス
        If Not (文字列ベース.EndsWith(IO.Path.DirectorySeparatorChar)) Then 文字列ベース = 文字列ベース & IO.Path.DirectorySeparatorChar

        ' Counts separators after forcing a trailing one, so C:\A\B and C:\A\B\ both give 3.
        Return Len(文字列ベース) - Len(Replace(文字列ベース, IO.Path.DirectorySeparatorChar, ""))

    End Function

    ''' <summary>
    ''' Each folder from フォルダ順配列クラス becomes an entry at 引階層 unless its name equals the trash-folder
    ''' name. The helper recurses into a folder only when 判定フォルダパス比較 matches it against an entry of
    ''' 引親の親フルパスリスト. After the loop, everything gathered, including recursive results, is kept only
    ''' if it matches some album parent folder. Nested calls apply the same filter to their own
    ''' results.
    ''' </summary>
    Private Function リスト取得_順番付親フォルダリスト_回帰処理含む(引フォルダパス As String,
                                        引アルバム型 As アルバム型,
                                        引親の親フルパスリスト As List(Of String),
                                        引階層 As Integer) As List(Of フォルダ要素型)


        Dim 戻り = New List(Of フォルダ要素型)
        Dim ファイル順配列クラス1 = New フォルダ順配列クラス

        ファイル順配列クラス1.読込(引フォルダパス, False)
        Dim フォルダパスリスト = ファイル順配列クラス1.フルパスリスト_フォルダ名順から

        For i = 0 To フォルダパスリスト.Length - 1

            Dim パスフォルダ = フォルダパスリスト(i)
            Dim 戻りフィールド = New フォルダ要素型
            戻りフィールド.フォルダパス = パスフォルダ
            Dim 自分 = New DirectoryInfo(パスフォルダ)

            戻りフィールド.階層 = 引階層
            戻りフィールド.オリジナル名 = 自分.Name

            ' The name comparison is exact, and a skipped folder is not descended.
            If 戻りフィールド.オリジナル名 = My.Resources.ゴミ箱フォルダの名称 Then Continue For

            戻り.Add(戻りフィールド)

            Dim 親フォルダ確認フラグ = False
            For Each 確認 As String In 引親の親フルパスリスト
                If 判定フォルダパス比較(確認, パスフォルダ) Then
                    親フォルダ確認フラグ = True

                End If

            Next

            ' Folders that lead to no listed parent are still added here; the final filter below
            ' decides whether they stay.
            If Not (親フォルダ確認フラグ) Then
                'この親の子フォルダであるが この親の写真ではないのであり、
                'DELでもないという事になる
                Continue For

            End If


            Dim 再帰リスト = New List(Of フォルダ要素型)
            再帰リスト = リスト取得_順番付親フォルダリスト_回帰処理含む(パスフォルダ, 引アルバム型, 引親の親フルパスリスト, 引階層 + 1)

            戻り.AddRange(再帰リスト)

        Next

        Dim 絞り込み戻り = New List(Of フォルダ要素型)

        For Each 選抜 As フォルダ要素型 In 戻り

            Dim 合格フラグ = False
            For Each 親 As String In 引アルバム型.パブ_親フォルダフルパスリスト

                If 判定フォルダパス比較(親, 選抜.フォルダパス) Then
                    絞り込み戻り.Add(選抜)
                    合格フラグ = True
                End If
                ' Leaving at the first matching parent adds each entry at most once.
                If 合格フラグ Then Exit For

            Next


        Next

        Return 絞り込み戻り

    End Function

    ''' <summary>
    ''' Depth is one more than the number of upper folder paths returned, and 1 when nothing is
    ''' returned.
    ''' </summary>
    Public Function 階層取得_ルートパスと指定パスの差(引ルートフォルダパス As String, 引フォルダパス As String) As Integer
        Dim リスト確認 = New List(Of String)
        リスト確認 = リスト取得_上位フォルダフルパスリスト円付(引フォルダパス, 引ルートフォルダパス)
        If IsNothing(リスト確認) Then Return 1

        Return リスト確認.Count + 1

    End Function
    ''' <summary>
    ''' 両方不要 returns an empty list at once. With no album, every non-trash folder is kept. Otherwise
    ''' 子のみ keeps the folders not found in the joined parent text, 親のみ keeps those found, and 親子とも
    ''' keeps all.
    ''' </summary>
    Public Function フォルダパスリスト取得_フォ以下_フォ順_回帰含む(引フォルダパス As String, 引アルバム型 As アルバム型,
                                             引サブフォルダ含む As Boolean, 引フォルダ回帰条件 As フォルダ回帰条件) As List(Of String)
        '上　に同名だがフォルダ要素型を扱う物がある

        Dim 戻り = New List(Of String)
        If 引フォルダ回帰条件 = フォルダ回帰条件.両方不要 Then Return 戻り

        Dim パラメータ = ""
        ' Membership is later tested with a substring search on this joined text, not an exact
        ' match on list items.
        If Not (IsNothing(引アルバム型)) Then パラメータ = 文字列取得_リストを連結文字列(引アルバム型.パブ_親フォルダフルパスリスト)

        If Not (引フォルダパス.EndsWith(IO.Path.DirectorySeparatorChar)) Then 引フォルダパス = 引フォルダパス & IO.Path.DirectorySeparatorChar

        Dim フォルダ順配列ベース = New フォルダ順配列クラス
        フォルダ順配列ベース.読込(引フォルダパス, False)            'フォルダ内写真は図面を含む
        Dim フォルダ順パスリスト = フォルダ順配列ベース.フルパスリスト_フォルダ名順から

        For Each パス As String In フォルダ順パスリスト

            Dim 自分 = New IO.DirectoryInfo(パス)

            If パス.Contains(My.Resources.ゴミ箱フォルダの名称) Then Continue For


            If IsNothing(引アルバム型) Then

                戻り.Add(パス)

            Else

                Select Case 引フォルダ回帰条件

                    Case フォルダ回帰条件.子のみ

                        If Not (パラメータ.Contains(パス)) Then

                            戻り.Add(パス)

                        End If

                    Case フォルダ回帰条件.親のみ

                        If パラメータ.Contains(パス) Then
                            戻り.Add(パス)
                        End If


                    Case フォルダ回帰条件.親子とも

                        戻り.Add(パス)


                End Select


            End If

        Next

        ' A second pass places each kept folder directly before its own recursive results, giving
        ' pre-order. Folders filtered out above are never descended.
        Dim 再帰リスト = New List(Of String)
        For Each わかりやすく In 戻り

            再帰リスト.Add(わかりやすく)

            If 引サブフォルダ含む Then

                Dim さい = New List(Of String)
                さい = フォルダパスリスト取得_フォ以下_フォ順_回帰含む(わかりやすく, 引アルバム型, 引サブフォルダ含む, 引フォルダ回帰条件)
                再帰リスト.AddRange(さい)

            End If

        Next

        Return 再帰リスト

    End Function

    ''' <summary>
    ''' Collects entries from フォルダ順配列クラス in folder order. It sets 階層 and the name, skips exact
    ''' trash-named folders, and recurses when 引サブフォルダ含む is set. The result is filtered only after
    ''' the whole list is built, and each nested call filters its own part with its own 引フォルダパス.
    ''' </summary>
    Public Function フォルダ要素リスト取得_フォ以下_フォ順(引フォルダパス As String, 引サブフォルダ含む As Boolean, 引フォルダ回帰条件 As フォルダ回帰条件,
                            引アルバム型 As アルバム型, Optional 引階層 As Integer = 1) As List(Of フォルダ要素型)
        'なまえで取得
        If Not (引フォルダパス.EndsWith("\")) Then 引フォルダパス = 引フォルダパス & "\"

        Dim 戻り = New List(Of フォルダ要素型)

        Dim フォルダ順配列クラス1 = New フォルダ順配列クラス
        フォルダ順配列クラス1.読込(引フォルダパス, False)                                                '後で不要

        For Each 素パスフィールド In フォルダ順配列クラス1.プロパ_フォ順_フォルダ内のフォ要素リストを取得
            Dim パスフィールド = 素パスフィールド.フォルダパス
            Dim お化け = New IO.DirectoryInfo(パスフィールド)
            素パスフィールド.階層 = 引階層
            素パスフィールド.オリジナル名 = お化け.Name


            If (素パスフィールド.オリジナル名 = My.Resources.ゴミ箱フォルダの名称) Then Continue For
            戻り.Add(素パスフィールド)

            If Not (引サブフォルダ含む) Then Continue For

            Dim 再帰戻り = New List(Of フォルダ要素型)
            再帰戻り = フォルダ要素リスト取得_フォ以下_フォ順(パスフィールド, 引サブフォルダ含む, 引フォルダ回帰条件, 引アルバム型, 引階層 + 1)

            戻り.AddRange(再帰戻り)

        Next

        If IsNothing(引アルバム型) Then Return 戻り

        Dim 条件文字列 = ""

        条件文字列 = 文字列取得_リストを連結文字列(引アルバム型.パブ_親フォルダフルパスリスト)
        Dim 対象要素リスト = New List(Of フォルダ要素型)

        Select Case 引フォルダ回帰条件

            ' An entry is dropped if its path appears in the joined parent text, or if it lies
            ' under an album parent. Parents whose path is contained in the current root are
            ' ignored. Example: with root "C:\R\" and parent "C:\R\P\", "C:\R\P\Q\" is dropped;
            ' with parent "C:\", nothing is dropped for that reason.
            Case フォルダ回帰条件.子のみ

                For Each 選抜 In 戻り

                    If 条件文字列.Contains(選抜.フォルダパス) Then Continue For

                    Dim 親フラグ = False
                    For Each 除く親要素 In 引アルバム型.パブ_親フォルダフルパスリスト

                        If 引フォルダパス.Contains(除く親要素) Then Continue For

                        If 選抜.フォルダパス.Contains(除く親要素) Then 親フラグ = True

                    Next

                    If 親フラグ Then Continue For

                    対象要素リスト.Add(選抜)

                Next

                Return 対象要素リスト


            Case フォルダ回帰条件.親のみ

                For Each 選抜 In 戻り

                    If 条件文字列.Contains(選抜.フォルダパス) Then

                        対象要素リスト.Add(選抜)

                    Else

                        Continue For

                    End If

                Next

                Return 対象要素リスト


            Case フォルダ回帰条件.親子とも

                Return 戻り

        End Select

        ' Reached for 両方不要 or any other value, which returns the list unfiltered.
        Return 戻り

    End Function

    ''' <summary>
    ''' Climbs Parent recursively until Level 0, so the result is the root node of the tree that
    ''' holds ノード.
    ''' </summary>
    Public Function 最上位ノード取得(ノード As TreeNode) As TreeNode


        Select Case ノード.Level
            Case 0 : Return ノード
            Case Else : Return 最上位ノード取得(ノード.Parent)
        End Select

    End Function

    ''' <summary>
    ''' Index 0 is the node itself and the last item is its root; a root node gives a one-item list.
    ''' </summary>
    Public Function 全上位ノードリスト取得(ノード As TreeNode) As List(Of TreeNode)

        Dim リスト = New List(Of TreeNode)

        Select Case ノード.Level
            Case 0
                リスト.Add(ノード)
                Return リスト

            Case Else
                リスト.Add(ノード)
                リスト.AddRange(全上位ノードリスト取得(ノード.Parent))
                Return リスト

        End Select


    End Function

    ''' <summary>
    ''' The start folder goes first and is not itself checked for the trash name. It is followed by
    ''' every nested folder from the unordered walk. Photo paths are gathered per folder in that
    ''' order, filtered by 選択範囲.
    ''' </summary>
    Public Function フォルダ以下_写真フルパスリスト_並べ替えなし(フォルダパス As String, 選択範囲 As カタログ要素クラス.赤緑未) As List(Of String)

        Dim 戻り = New フォルダ要素型
        Dim 情報 = New DirectoryInfo(フォルダパス)

        戻り.フォルダパス = フォルダパス
        戻り.オリジナル名 = 情報.Name

        Dim フォルダ要素リスト = New List(Of フォルダ要素型)

        フォルダ要素リスト.Add(戻り)

        For Each 追加 As フォルダ要素型 In フォルダ要素リスト取得_フォ以下_フォ順なし(フォルダパス)
            フォルダ要素リスト.Add(追加)
        Next

        Dim リストカタボタン = New List(Of String)

        For Each 処理 As フォルダ要素型 In フォルダ要素リスト

            Dim カタログ = New カタログ要素クラス
            カタログ.読込(処理.フォルダパス)
            リストカタボタン.AddRange(カタログ.各種リスト取得(カタログ要素クラス.名orパス.Fパス, 選択範囲))

        Next

        Return リストカタボタン

    End Function

    Public Sub コマンド余白写真登録()

        Dim 余白処理1 = New 余白処理クラス
        余白処理1.余白写真の登録()

    End Sub

    Public Function フォルダ以下_写真フルパスリスト_条件指定(引フォルダパス As String, 引赤緑未 As カタログ要素クラス.赤緑未,
                                                   引アルバム型 As アルバム型, 引サブ含む As Boolean, 引回帰条件 As フォルダ回帰条件) As List(Of String)

        ' The start folder is always read first; 両方不要 reads only that folder, since the path-list
        ' function would return nothing anyway.
        Dim リストフォルダ = New List(Of String)
        リストフォルダ.Add(引フォルダパス)
        Select Case 引回帰条件

            Case フォルダ回帰条件.両方不要

            Case Else

                リストフォルダ.AddRange(フォルダパスリスト取得_フォ以下_フォ順_回帰含む(引フォルダパス, 引アルバム型, 引サブ含む, 引回帰条件))

        End Select


        Dim 戻りp = New List(Of String)

        For Each 引上 As String In リストフォルダ

            Dim カタログ = New カタログ要素クラス
            カタログ.読込(引上)
            戻りp.AddRange(カタログ.各種リスト取得(カタログ要素クラス.名orパス.Fパス, 引赤緑未))

        Next

        Return 戻りp


    End Function

    ''' <summary>
    ''' Every character invalid in a file name, including the path separators and the colon, becomes
    ''' "_", so "C:\A" turns into "C__A".
    ''' </summary>
    Public Function 文字列取得_パス禁止文字置換(パス文字列 As String) As String

        Dim 変換文字 As String = パス文字列
        Dim パス文字 As Char() = IO.Path.GetInvalidFileNameChars()

        For Each かな As Char In パス文字

            変換文字 = 変換文字.Replace(かな, "_")

        Next

        Return 変換文字

    End Function


    ''' <summary>
    ''' Path.Combine appends the relative part, and the trailing backslash marks the result as a
    ''' folder path.
    ''' </summary>
    Public Function パス取得オールユーザーアプリソースフォルダ() As String

        Dim 前半 = パス取得オールユーザーアプリフォルダ()
        Dim 後半 = "ソース\"

        Dim 結果フルパス = IO.Path.Combine(前半, 後半)

        Return 結果フルパス


    End Function

    ''' <summary>
    ''' The result has no trailing separator, unlike the folder builders that append one.
    ''' </summary>
    Public Function パス取得マイドキュ内初期取込先２() As String

        Dim 前半 = モジュ_マイドキュ内アプリフォルダ
        Dim 後半1 = "カレンダーフォルダ(取込先２)"
        Dim 結果フルパス1 = IO.Path.Combine(前半, 後半1)
        Return 結果フルパス1
    End Function

    Public Function パス取得マイドキュ内初期取込先１() As String

        Dim 前半 = モジュ_マイドキュ内アプリフォルダ
        Dim 後半1 = "取込先フォルダ"
        Dim 結果フルパス1 = IO.Path.Combine(前半, 後半1)
        Return 結果フルパス1
    End Function

    Public Function パス取得マイドキュ内旧アプリフォルダ宣言() As String

        Dim 前半 = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        Dim 後半 = "PictExplore_工事写真エクスプローラ\"

        Dim 結果フルパス = IO.Path.Combine(前半, 後半)

        Return 結果フルパス

    End Function

    ''' <summary>
    ''' The explicit separator gives this folder path a trailing backslash.
    ''' </summary>
    Public Function パス取得マイドキュ内アプリフォルダ宣言() As String

        Dim 前半 = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        Dim 後半 = "工事写真エクスプローラ３" & IO.Path.DirectorySeparatorChar

        Dim 結果フルパス = IO.Path.Combine(前半, 後半)

        Return 結果フルパス

    End Function

    Public Function パス取得マイドキュ内ライセンスキーファイル() As String

        Dim 前半フォルダ = モジュ_マイドキュ内アプリフォルダ
        Dim 後半ファイル = "ライセンスキーini"

        Dim 結果フルパス = IO.Path.Combine(前半フォルダ, 後半ファイル)

        Return 結果フルパス

    End Function

    Public Function パス取得旧ライセンスキーファイル() As String

        Dim 前半フォルダ = パス取得旧ユーザーアプリフォルダ()
        Dim 後半ファイル = "ライセンスキーini"

        Dim 結果フルパス = IO.Path.Combine(前半フォルダ, 後半ファイル)

        Return 結果フルパス

    End Function

    Public Function パス取得マイドキュ内製品版バージョンアップファイルパス() As String

        Dim 前半 = モジュ_マイドキュ内アプリフォルダ
        Dim 後半 = "製品版にバージョンアップ.txt"

        Dim 結果パス = IO.Path.Combine(前半, 後半)

        Return 結果パス

    End Function

    Public Function パス取得マイドキュ内デフォルト本棚フォルダ() As String

        Dim 前半フォルダ = モジュ_マイドキュ内アプリフォルダ
        Dim 後半フォルダ = "本棚モードのフォルダ"

        Dim 結果フルパス = IO.Path.Combine(前半フォルダ, 後半フォルダ)

        Return 結果フルパス

    End Function

    Public Function パス取得マイドキュ内表紙データ保存先フォルダ() As String

        Dim 前半フォルダ = モジュ_マイドキュ内アプリフォルダ
        Dim 後半フォルダ = "表紙データ保存先"

        Dim 結果フルパス = IO.Path.Combine(前半フォルダ, 後半フォルダ)

        Return 結果フルパス

    End Function

    ''' <summary>
    ''' The base is the folder of the running assembly, not a per-user location.
    ''' </summary>
    Public Function パス取得オールユーザーアプリフォルダ() As String
        Dim 前半フォルダ = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
        Dim 後半フォルダ = "FILE" & IO.Path.DirectorySeparatorChar

        Dim 結果フルパス = IO.Path.Combine(前半フォルダ, 後半フォルダ)

        Return 結果フルパス

    End Function

    ''' <summary>
    ''' Based on the roaming application-data folder; the result keeps the trailing backslash of the
    ''' fixed subpath.
    ''' </summary>
    Public Function パス取得旧ユーザーアプリフォルダ() As String

        Dim 前半フォルダ = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
        Dim 後半フォルダ = "jallavia\PictExplore\"

        Dim 結果フルパス = IO.Path.Combine(前半フォルダ, 後半フォルダ)

        Return 結果フルパス

    End Function

    ''' <summary>
    ''' Same "FILE" subfolder as the all-users version, but placed under the module's documents
    ''' application folder.
    ''' </summary>
    Public Function パス取得ユーザーアプリフォルダ() As String

        Dim 前半フォルダ = モジュ_マイドキュ内アプリフォルダ
        Dim 後半フォルダ = "FILE" & IO.Path.DirectorySeparatorChar
        Dim 結果フルパス = IO.Path.Combine(前半フォルダ, 後半フォルダ)

        Return 結果フルパス

    End Function

End Module
