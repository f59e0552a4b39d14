' Utility routines shared by the program's forms: string and list helpers, folder and file
' pickers, folder-protection checks, and version text. Most folder checks compare a path against
' the settings in 設定.Default (the two copy destinations, the favourites tree and the album path
' tree) through 判定フォルダパス比較 and the case-insensitive substring test 判定_指定文字列を含む2018. The path-list
' helpers keep folder paths ending in "\" so that plain string comparison matches. Several methods
' create an empty 新アルバムパスツリー when it is Nothing, so later loops over it do not fail.
Imports System.IO


Partial Module 標準

    ''' <summary>
    ''' ダウンロードパスを取得します。
    ''' </summary>
    ''' <returns>ダウンロードパス</returns>
    ''' <remarks>
    ''' https://teratail.com/questions/56592
    ''' </remarks>
    Public Function シェルダウンロードパス() As String

        ' Uses late-bound calls on the Shell.Application COM object to resolve the
        ' "shell:Downloads" folder; any failure along the way returns "".
        Try

            'シェルのインスタンスを生成する
            Dim shellType As Object = Type.GetTypeFromProgID("Shell.Application")
            Dim shell As Object = Activator.CreateInstance(shellType)
            'フォルダを取得する
            Dim folder As Object = shell.Namespace("shell:Downloads")
            'パスを取得する
            Return folder.Self.Path


        Catch ex As Exception

            ' Callers must treat "" as "no path available" rather than as a valid folder.
            Return ""

        End Try


    End Function

    ''' <summary>
    ''' Parses the address with System.Net.Mail.MailAddress; an address that parses returns True.
    ''' Null or empty input returns False before the constructor is reached.
    ''' </summary>
    Public Function 判定_正しいメールアドレスです(address As String) As Boolean
        If String.IsNullOrEmpty(address) Then
            Return False
        End If

        Try
            ' The parsed object is discarded; only whether the constructor throws matters.
            Dim o As Net.Mail.MailAddress = New Net.Mail.MailAddress(address)
        Catch aa As FormatException
            Return False
        End Try

        Return True
    End Function


    Public Function 判定半角英数です(ByVal str As String) As Boolean
        '表記の文字で当てはまればtrue、反対ならfalseを返す

        Try

            If str Is Nothing Then
                Return False
            End If
            If str = "" Then
                Return False
            End If


            ' The pattern accepts one or more characters drawn from ASCII letters, digits, the
            ' ASCII symbol ranges !-/, :-@, [-` and {-~, and the ¥ sign. A single full-width or
            ' Japanese character makes the whole string fail.
            Return System.Text.RegularExpressions.Regex.IsMatch(str, "^[a-zA-Z0-9!-/:-@¥[-`{-~]+$")


        Catch ex As Exception

            Return False

        Finally



        End Try


    End Function


    Public Function パス取得今日の保存先フォルダ() As String

        Dim 今日の作業フォルダ名称 As String = "_●今日の作業フォルダ"

        ' Only builds the path under the desktop path; the folder is not created here.
        Return IO.Path.Combine(モジュ_デスクトップパス, 今日の作業フォルダ名称)

    End Function


    Friend Sub 自動回転を参照イメージに(ByRef イメージ As Image, 回転量 As Single)

        ' Only exact values of 90, 180 and 270 rotate the image, in place. Any other value,
        ' including negative angles or 360, leaves it unchanged.
        Select Case 回転量

            Case 90
                イメージ.RotateFlip(RotateFlipType.Rotate90FlipNone)

            Case 180
                イメージ.RotateFlip(RotateFlipType.Rotate180FlipNone)

            Case 270
                イメージ.RotateFlip(RotateFlipType.Rotate270FlipNone)

        End Select

    End Sub


    Public Sub コマンド説明余白写真のこと()


        MsgBox(vbCrLf &
           "－－－－－－－－－－" & vbCrLf &
           "　余白写真挿入方法　　　　" & vbCrLf &
           "－－－－－－－－－－" & vbCrLf &
           vbCrLf &
           "次の方法で余白写真を挿入できます" & vbCrLf &
           "オリジナル画像の登録もできます" & vbCrLf &
           vbCrLf &
           "方法１●フォルダ画面の右クリック" & vbCrLf &
           "方法２●写真帳画面で写真を右クリック" & vbCrLf
           )

    End Sub


    Public Sub 呼出コマンドページレイアウト設定ダイアログ()

        Dim f As New 設定フォーム
        f.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed
        ' explicitly here.
        f.Dispose()

    End Sub


    Private コメントフォルダ番号 As Integer
    Private タイトルフォルダ番号 As Integer


    ''' <summary>
    ''' Keeps a most-recent-first list of at most 30 paths. Example: with list {B, A} and input A, A
    ''' is removed from index 1 and inserted at 0, giving {A, B}.
    ''' </summary>
    Public Sub 追記(ByRef 参リスト As List(Of String), 文字列 As String)

        ' A Nothing list is replaced, and the caller sees the new list because the parameter is
        ' ByRef.
        If IsNothing(参リスト) Then
            参リスト = New List(Of String)
        Else
            '処理無し
        End If

        If 参リスト.Count = 0 Then
            参リスト.Add(文字列)
            Exit Sub
        End If


        ' If the newest entry already matches, the order is already correct, so the method returns
        ' without touching the list.
        If 判定フォルダパス比較(参リスト.Item(0), 文字列) Then
            Exit Sub
        End If


        'カウントを先に取得（変数に格納）しておかないと削除されてオーバーフローエラーになる
        Dim i As Integer = 参リスト.Count - 1
        ' Walks backwards so that RemoveAt does not shift indexes that are still to be visited.
        For idx As Integer = i To 0 Step -1
            Dim a As String = 参リスト.Item(idx)
            If 判定フォルダパス比較(a, 文字列) Then
                参リスト.RemoveAt(idx) '削除
            End If
        Next



        '最上位に追加します
        参リスト.Insert(0, 文字列)

        ' Only one item is inserted per call, so removing index 30 is enough to bring the count
        ' back to 30.
        If 参リスト.Count > 30 Then
            '最後の要素を削除
            参リスト.RemoveAt(30)
        End If


    End Sub


    ''' <summary>
    ''' Returns False with a reason message when the folder is a copy destination, contains a copy
    ''' destination, is a favourite, or is or contains an album folder. Otherwise it returns True.
    ''' </summary>
    Friend Function 判定_リネームしても良いパスです(
                引フォルダパス As String,
                ByRef なぜ不可なのか As String
                ) As Boolean

        '--------------------------------------------
        '禁止事項
        '--------------------------------------------
        '取込先
        'コピー先とお気に入り取込先は厳しいです
        'お気に入りツリーは厳しいです。
        '--------------------------------------------

        If 判定工事写真エクスプローラ上のアクセス権限(引フォルダパス) <> "許可" Then
            ' On this path なぜ不可なのか is left as the caller passed it.
            Return False
        End If

        If 判定フォルダパス比較(設定.Default.コピー先フォルダパス１, 引フォルダパス) Then
            なぜ不可なのか = "取り込み先フォルダです。変更できません"
            Return False
        End If

        ' Argument order puts the candidate folder as the search word. Example: a candidate
        ' "C:\Photos" is found inside a destination "C:\Photos\In", so renaming a parent of a
        ' destination is refused.
        If 判定_指定文字列を含む2018(設定.Default.コピー先フォルダパス１, 引フォルダパス) Then
            なぜ不可なのか = "指定のフォルダ以下に取り込み先を含みます。変更できません"
            Return False
        End If

        If 判定フォルダパス比較(設定.Default.コピー先フォルダパス２, 引フォルダパス) Then
            なぜ不可なのか = "取り込み先フォルダです。変更できません"
            Return False
        End If

        If 判定_指定文字列を含む2018(設定.Default.コピー先フォルダパス２, 引フォルダパス) Then
            なぜ不可なのか = "指定のフォルダ以下に取り込み先を含みます。変更できません"
            Return False
        End If


        ' Favourites are checked for exact match only, unlike the copy destinations and albums,
        ' which also refuse parent folders.
        Dim あ As List(Of フォルダ要素型) = 設定.Default.お気に入りツリー

        If Not IsNothing(あ) Then
            For Each a As フォルダ要素型 In あ
                If IsNothing(a) Then
                    Continue For
                End If

                If 判定フォルダパス比較(a.フォルダパス, 引フォルダパス) Then
                    なぜ不可なのか = "お気に入りに登録されているフォルダです。変更できません"
                    Return False
                End If

            Next
        End If


        ' Creates the album list when missing, so the loop below runs zero times instead of
        ' failing.
        If IsNothing(設定.Default.新アルバムパスツリー) Then 設定.Default.新アルバムパスツリー = New List(Of String)

        For Each a As String In 設定.Default.新アルバムパスツリー

            If IsNothing(a) Then
                Continue For
            End If

            If 判定フォルダパス比較(a, 引フォルダパス) Then
                なぜ不可なのか = "アルバムに登録されているフォルダです。変更できません"
                Return False
            End If

            If 判定_指定文字列を含む2018(a, 引フォルダパス) Then
                なぜ不可なのか = "指定のフォルダ以下にアルバムに登録されているフォルダを含みます。変更できません"
                Return False
            End If
        Next


        Return True

    End Function


    Friend Sub コマンドエクセルひな形編集従来版()

        If MsgBox(
    "エクセル出力の書式を設定することができます" & vbCrLf &
    "自己解決できる方だけご利用ください。" & vbCrLf &
    vbCrLf &
    "エクセルの書式を編集しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then _
        Exit Sub

        If MsgBox(
            "次のことは必ず守ってください。" & vbCrLf &
            "①ファイル名を変更しない" & vbCrLf &
            "②行や列を追加・削除しない" & vbCrLf &
            "③シート名を変更しない" & vbCrLf &
            "④シートを追加削除しない" & vbCrLf _
            , MsgBoxStyle.YesNo) = MsgBoxResult.No Then _
        Exit Sub


        Dim 処理クラス As New 共通処理クラス
        処理クラス.エクセル書式を開く処理()

    End Sub

    ''' <summary>
    ''' Returns -1 when the folder belongs to no album, is hidden, or lies under the trash folder.
    ''' Otherwise it returns 0, 1 or 2 from the album's parent-folder list, where 0 takes priority
    ''' over 1.
    ''' </summary>
    Function 判定アルバム属性(引フォルダパス As String) As Integer


        '■　フォルダ判定　別

        Dim 所属しています As Boolean = False
        Dim 所属アルバムパス As String = ""

        If IsNothing(設定.Default.新アルバムパスツリー) Then
            設定.Default.新アルバムパスツリー = New List(Of String)
            ' With no album list there can be no membership, so the list is initialised and the
            ' method returns -1.
            Return -1
        End If


        For Each a As String In 設定.Default.新アルバムパスツリー

            Dim result As Integer = 判定親子関係(a, 引フォルダパス)

            Select Case result
                ' The first album for which 判定親子関係 gives 0 or 1 is taken; later albums are not
                ' examined.
                Case 0, 1

                    所属しています = True
                    所属アルバムパス = a
                    Exit For

            End Select

        Next


        If Not 所属しています Then

            Return -1

        End If

        Dim あ As New アルバム型
        あ.読込(所属アルバムパス)

        Dim フォルダパス As String = 引フォルダパス
        ' A trailing "\" is added so that the comparisons below see the same form as the stored
        ' folder paths.
        If Not フォルダパス.EndsWith("\") Then フォルダパス &= "\"

        Dim dir As New DirectoryInfo(フォルダパス)

        Dim 隠し属性 As FileAttributes = FileAttributes.Hidden
        Dim 属性 As FileAttributes = dir.Attributes
        Dim フォルダ名 As String = dir.Name

        If (属性 And 隠し属性) = 隠し属性 Then

            '表示要素から除去
            Return -1

        End If


        ' A case-insensitive substring test, so any path segment containing the trash folder name
        ' is excluded.
        If 判定_指定文字列を含む2018(フォルダパス, My.Resources.ゴミ箱フォルダの名称) Then

            '除外
            Return -1

        End If

        Dim 親に所属 As Boolean = False '-1
        Dim 一番上 As Boolean = False '0
        Dim 要素に所属している As Boolean = False '1


        ' Every parent entry is examined and flags are only set, never cleared. Example: results
        ' {1, 2} set both flags, and 一番上 wins, giving 0.
        For Each tmp As String In あ.パブ_親フォルダフルパスリスト
            Select Case 判定親子関係(tmp, フォルダパス)
                Case -1
                    親に所属 = True
                Case 0, 2
                    一番上 = True
                Case 1
                    要素に所属している = True
            End Select
        Next

        If 一番上 Then Return 0
        If 要素に所属している Then Return 1

        Return 2

    End Function


    ''' <summary>
    ''' あらかじめ判定してから使う事
    ''' </summary>
    ''' <param name="引フォルダフルパス"></param>
    ''' <returns></returns>
    Public Function 判定_PXP上で使ってるフォルダですか(引フォルダフルパス As String) As String

        ' Checks run in a fixed order and the first match's message is returned. Callers test for
        ' the literal "無問題" to mean the folder is free.
        If 判定フォルダパス比較(引フォルダフルパス, 設定.Default.コピー先フォルダパス１) Then

            Return "指定のフォルダは取込先フォルダに登録されています"

        End If

        If 判定フォルダパス比較(引フォルダフルパス, 設定.Default.コピー先フォルダパス２) Then

            Return "指定のフォルダは「コピー先２」" & vbCrLf & "「カレンダーフォルダ」に登録されています"

        End If

        If 判定フォルダパス比較(引フォルダフルパス, パス取得マイドキュ内デフォルト本棚フォルダ()) Then

            Return "指定のフォルダは" & vbCrLf & "「本棚モード」のフォルダに登録されています"

        End If


        For Each a As String In 設定.Default.新アルバムパスツリー


            If 判定フォルダパス比較(引フォルダフルパス, a) Then

                Return "指定のフォルダはアルバムに登録されています"

            End If

        Next

        If 判定フォルダパス比較(引フォルダフルパス, モジュ_マイドキュ内アプリフォルダ) Then

            Return "指定のフォルダはマイドキュメント内の" & vbCrLf & "工事写真エクスプローラ用のフォルダに登録されています"


        End If

        Return "無問題"

    End Function

    ''' <summary>
    ''' Listに別のListを追加する【AddRange】を使わない理由
    ''' </summary>
    ''' <param name="引元の文字列リスト"></param>
    ''' <param name="引追加文字列リスト"></param>
    ''' <returns></returns>
    Function 取得文字列リスト_指定リストを追記(引元の文字列リスト As List(Of String), 引追加文字列リスト As List(Of String)) As List(Of String)

        Dim 新しいリスト As New List(Of String)

        For Each tmp As String In 引元の文字列リスト
            新しいリスト.Add(tmp)
        Next

        For Each tmp As String In 引追加文字列リスト
            新しいリスト.Add(tmp)
        Next

        Return 新しいリスト

    End Function

    ''' <summary>
    ''' 設定保存と視聴覚機能を始めとするディレクトリ書き込みを全て制限します
    ''' </summary>
    ''' <returns></returns>
    Friend Function 判定設定保存できない場合FALSE一日一回メッセージ付き() As Boolean


        '視聴覚でもココを通過します

        '返答
        If Not 初回実行設定.Default.初回実行しました_VER2300導入時 Or 初回実行設定.Default.初回起動時デフォルトフォルダ作成とプレゼン用初期登録を強制通過させる Then
            Return True '※最初の一回目は必ず実行可  ※プレゼン用初期登録を強制通過の時も必ず実行可
        Else
            Select Case 設定.Default.設定ファイルを生成しない
                Case True
                    '---処理無し
                Case Else
                    Return True
            End Select
        End If


        ' Records that today's warning has been given. The return value is False either way.
        If Not モジュ_設定ファイルを生成しない本日警告しました Then
            モジュ_設定ファイルを生成しない本日警告しました = True
        End If

        Return False

    End Function

    ''' <summary>
    ''' Uses List.Contains, so matching is exact and case-sensitive, with no trailing "\"
    ''' normalisation.
    ''' </summary>
    Function 取得文字列リスト_指定リストとの重複除外(引元の文字列リスト As List(Of String), 引比較文字列リスト As List(Of String)) As List(Of String)

        Dim 新しいリスト As New List(Of String)

        For Each tmp As String In 引元の文字列リスト

            If Not 引比較文字列リスト.Contains(tmp) Then
                新しいリスト.Add(tmp)
            End If

        Next

        Return 新しいリスト

    End Function


    ''' <summary>
    ''' 重複を除外したリストを返します
    ''' </summary>
    ''' https://teratail.com/questions/49178
    ''' <param name="引文字列リスト"></param>
    ''' <returns></returns>
    Function 取得文字列リスト重複なし(引文字列リスト As List(Of String)) As List(Of String)

        Dim normlizeList As New List(Of String)

        For Each tmp As String In 引文字列リスト

            If Not normlizeList.Contains(tmp) Then
                normlizeList.Add(tmp)
            End If

        Next

        Return normlizeList

    End Function


    Function 文字列取得_削る文頭(引文字列 As String, 文字数 As Integer, 両端トリムする As Boolean) As String

        If 両端トリムする Then 引文字列 = 引文字列.Trim

        ' Removes the first 文字数 characters after the optional trim. Example: "ABCDE" with 2 gives
        ' "CDE".
        Return 引文字列.Substring(文字数)

    End Function

    Function 文字列取得_削る文末(引文字列 As String, 文字数 As Integer, 両端トリムする As Boolean) As String

        If 両端トリムする Then 引文字列 = 引文字列.Trim

        ' Removes the last 文字数 characters. Example: "ABCDE" with 2 gives Left("ABCDE", 3) = "ABC".
        Return Left(引文字列, Len(引文字列) - 文字数)

    End Function

    ''' <summary>
    ''' vb6のleft関数と同じ返り値を返します
    ''' </summary>
    ''' <returns></returns>
    Function 文字列取得左から(ByVal s As String, 文字数 As Integer, トリムする As Boolean) As String

        Dim t As String = s

        If トリムする Then t = s.Trim

        'INDEX = 0 スルー対策
        If t.Length > 文字数 Then
            Return t.Substring(0, 文字数) 'VB.Net = 開始index, TAKE数
        Else
            Return t.Substring(0, t.Length)
        End If

    End Function

    Function 文字列取得左から何文字目(ByVal s As String, 文字数idxではない As Integer, トリムする As Boolean) As String

        Dim t As String = s
        If トリムする Then t = s.Trim
        ' The position is 1-based. Example: "ABCDE" with 2 gives "B".
        Return t.Substring(文字数idxではない - 1, 1)

    End Function

    ''' <summary>
    ''' VB.6のMid()と同等のMid()を返します
    ''' </summary>
    ''' <param name="s"></param>
    ''' <param name="開始位置"></param>
    ''' <param name="トリムする"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function 文字列取得_左から何文字以降全部(s As String, 開始位置 As Integer, トリムする As Boolean) As String

        Dim t As String = s
        If 開始位置 < 0 Then Return ""
        If トリムする Then t = s.Trim
        If 開始位置 > t.Length Then Return ""
        ' The start is 1-based and the rest of the string is returned. Example: "ABCDE" with 2
        ' gives Substring(1, 4) = "BCDE". A start equal to the length gives the last character.
        Return t.Substring(開始位置 - 1, t.Length - (開始位置 - 1))

    End Function


    ''' <summary>
    ''' 左から何文字目から何文字を返します
    ''' </summary>
    ''' <param name="s"></param>
    ''' <param name="開始位置"></param>
    ''' <param name="文字数"></param>
    ''' <param name="トリムする"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function 文字列取得左から何文字目から何文字(s As String, 開始位置 As Integer, 文字数 As Integer, トリムする As Boolean) As String

        Dim t As String = s
        If トリムする Then t = s.Trim

        ' The start is 1-based with an explicit length. Example: "ABCDE", 2, 3 gives "BCD".
        Return t.Substring(開始位置 - 1, 文字数)


    End Function


    ''' <summary>
    ''' 検索ワードを文字列に含めば真を返します
    ''' </summary>
    ''' <param name="文字列"></param>
    ''' <param name="検索ワード"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function 判定_指定文字列を含む2018(文字列 As String, 検索ワード As String) As Boolean

        ' Null or empty input on either side returns False, so an empty search word never counts
        ' as contained.
        If IsNothing(文字列) Or IsNothing(検索ワード) Then Return False
        If 文字列 = "" Or 検索ワード = "" Then Return False

        '検索ワードの最初と最後に半角スペース等の余計な空白があった場合は強制的に取り除く
        検索ワード = 検索ワード.Trim

        '大文字小文字区別せず
        文字列 = 文字列.ToUpper
        検索ワード = 検索ワード.ToUpper


        If 文字列.Contains(検索ワード) Then
            Return True
        Else
            Return False
        End If

    End Function
    Public Function 判定_同じ文字列2018(A As String, B As String) As Boolean

        If IsNothing(A) Or IsNothing(B) Then Return False
        If A = "" Or B = "" Then Return False

        '検索ワードの最初と最後に半角スペース等の余計な空白があった場合は強制的に取り除く
        A = A.Trim
        ' Both sides are trimmed and upper-cased before comparing. For example, " abc" and "ABC "
        ' are equal.
        B = B.Trim

        '大文字小文字区別せず
        A = A.ToUpper
        B = B.ToUpper

        If StrComp(A, B) = 0 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Fixed colours used to mark import-destination folders in the UI, with a border colour and
    ''' its default to restore.
    ''' </summary>
    Public Function 色_取込先() As Color

        Return Color.FromArgb(192, 255, 255)

    End Function

    Public Function 色_周囲枠取り込み先() As Color

        Return Color.Navy

    End Function


    Public Function 色_周囲枠元の色() As Color

        Return SystemColors.Control

    End Function

    ''' <summary>
    ''' Lets the user pick a file and returns the folder that contains it, ending in "\". Cancel
    ''' returns "".
    ''' </summary>
    Public Function フォルダパス_FROMサムネイル(コメント As String, Optional 初期フォルダ As String = "") As String

        Dim dlg As New OpenFileDialog

        'はじめのファイル名を指定する
        'はじめは何も表示されない
        dlg.FileName = ""
        ' An empty or missing 初期フォルダ fails Directory.Exists, so the dialog falls back to the
        ' desktop.
        dlg.InitialDirectory = If(Directory.Exists(初期フォルダ), 初期フォルダ, Environment.GetFolderPath(Environment.SpecialFolder.Desktop))

        dlg.Filter = "JPGファイル(*.jpg;*.jpeg)|*.jpg;*.jpeg|すべてのファイル(*.*)|*.*"
        dlg.FilterIndex = 1
        dlg.Title = コメント
        dlg.RestoreDirectory = True

        'ダイアログを表示する
        If dlg.ShowDialog() = DialogResult.OK Then
            Dim t As String = Directory.GetParent(dlg.FileName).ToString
            If Not t.EndsWith("\") Then t &= "\"
            Return t
        Else
            Return ""
        End If

    End Function


    Public Function ファイルパス_FROMサムネイル(コメント As String, Optional 初期フォルダ As String = "") As String

        Dim dlg As New OpenFileDialog

        'はじめのファイル名を指定する
        'はじめは何も表示されない
        dlg.FileName = ""
        dlg.InitialDirectory = If(Directory.Exists(初期フォルダ), 初期フォルダ, Environment.GetFolderPath(Environment.SpecialFolder.Desktop))

        dlg.Filter = "JPGファイル(*.jpg;*.jpeg)|*.jpg;*.jpeg|すべてのファイル(*.*)|*.*"
        dlg.FilterIndex = 1
        dlg.Title = コメント
        dlg.RestoreDirectory = True

        'ダイアログを表示する
        If dlg.ShowDialog() = DialogResult.OK Then
            ' Returns the full path of the chosen file rather than its folder.
            Return dlg.FileName
        Else
            Return ""
        End If

    End Function


    ''' <summary>
    ''' Returns the picked folder only if 判定工事写真エクスプローラ上のアクセス権限 answers "許可"; cancel or refusal
    ''' gives "". Unlike the thumbnail picker, no trailing "\" is added.
    ''' </summary>
    Public Function フォルダパス_FROMツリー(コメント As String, Optional め As Object = Nothing) As String

        Dim folderDlg As New FolderBrowserDialog()

        folderDlg.Description = コメント
        folderDlg.RootFolder = Environment.SpecialFolder.Desktop
        folderDlg.SelectedPath = モジュ_マイドキュ内アプリフォルダ
        folderDlg.ShowNewFolderButton = True


        If IsNothing(め) Then
            If folderDlg.ShowDialog() = DialogResult.OK Then
                Dim path As String = folderDlg.SelectedPath
                If 判定工事写真エクスプローラ上のアクセス権限(path) <> "許可" Then Return ""
                Return path
            End If
        Else


            ' When an owner is passed, the dialog is shown modal to it.
            If folderDlg.ShowDialog(め) = DialogResult.OK Then
                Dim path As String = folderDlg.SelectedPath
                If 判定工事写真エクスプローラ上のアクセス権限(path) <> "許可" Then Return ""
                Return path
            End If
        End If

        Return ""

    End Function

    Public Sub 分類前フォルダ２のツリーから選択から登録処理実行()

        Dim 参照パス As String = フォルダパス_FROMツリー("")

        ' Cancel or a refused folder leaves the stored setting unchanged.
        If 参照パス = "" Then Exit Sub

        設定.Default.コピー先フォルダパス２ = 参照パス

    End Sub

    Public Sub 分類前フォルダのツリーから選択から登録処理実行()

        Dim 参照パス As String = フォルダパス_FROMツリー("")

        If 参照パス = "" Then Exit Sub

        設定.Default.コピー先フォルダパス１ = 参照パス

    End Sub

    ''' <summary>
    ''' Returns the ancestors of a folder, ordered top-down and each ending in "\", stopping at the
    ''' root. Recursion ends when the parent compared with the root gives -1, 0 or 1.
    ''' </summary>
    Function リスト取得_上位フォルダフルパスリスト円付(
        引フォルダフルパス As String,
        引ルートフルパス As String) As List(Of String)


        If Not 引フォルダフルパス.EndsWith("\") Then 引フォルダフルパス &= "\"
        If Not 引ルートフルパス.EndsWith("\") Then 引ルートフルパス &= "\"


        ' Because the path now ends in "\", the first GetParent yields the folder itself and the
        ' second yields its real parent. Example: "C:\A\B\" gives "C:\A\".
        Dim parent1 As String = Directory.GetParent(Directory.GetParent(引フォルダフルパス).ToString).ToString
        If Not parent1.EndsWith("\") Then parent1 &= "\"

        Dim result As Integer = 判定親子関係(parent1, 引ルートフルパス) '-2,-1用

        Select Case result
            Case -1, 0, 1
                Return Nothing

            Case Else

        End Select

        Dim thisPath As New List(Of String)
        ' The recursive call collects the higher ancestors first, and parent1 is appended after
        ' them, so the nearest parent ends up last.
        thisPath = リスト取得_上位フォルダフルパスリスト円付(parent1, 引ルートフルパス)


        If IsNothing(thisPath) Then
            thisPath = New List(Of String)
        End If

        thisPath.Add(parent1)

        Return thisPath


    End Function


    ''' <summary>
    ''' 親から辿り
    ''' 尚且つ
    ''' 親からではなく全てのフォルダを取得します
    ''' 
    ''' </summary>
    ''' <param name="引親フルパスリスト"></param>
    ''' <param name="引ルートフルパス"></param>
    ''' <returns></returns>
    Function リスト取得_親フォルダの要素チェック_ルートの子ではない(引親フルパスリスト As List(Of String),
                                         引ルートフルパス As String) As List(Of String)


        Dim newList As New List(Of String)

        '親である必要の無い要素を追加

        For Each tmp As String In 引親フルパスリスト

            Dim result As Integer = 判定親子関係(tmp, 引ルートフルパス) '-2,-1用

            Select Case result
                ' Drops entries for which 判定親子関係 against the root returns 2 and keeps every other
                ' result.
                Case 2
                    Continue For
                Case Else

            End Select

            newList.Add(tmp)

        Next

        Return newList

    End Function


    Function リスト取得_親フォルダリストからボツ箱フォルダを除去する(引親フルパスリスト As List(Of String)) As List(Of String)

        Dim newList As New List(Of String)

        For Each tmp As String In 引親フルパスリスト

            ' Contains here is case-sensitive, unlike 判定_指定文字列を含む2018.
            If Not tmp.Contains(My.Resources.ゴミ箱フォルダの名称) Then
                '処理無し
            Else
                Continue For
            End If


            newList.Add(tmp)

        Next

        Return newList

    End Function


    ''' <summary>
    ''' Compares with a trailing "\" forced on both sides, so "C:\A" matches "C:\A\". Case still has
    ''' to match.
    ''' </summary>
    Function 文字列リストContains(引文字列リスト As List(Of String),
                                   引文字列 As String) As Boolean

        For Each m As String In 引文字列リスト

            If Not m.EndsWith("\") Then m &= "\"
            If Not 引文字列.EndsWith("\") Then 引文字列 &= "\"

            If m = 引文字列 Then
                Return True
            End If

        Next

        Return False

    End Function

    Function 文字列リストRemove(引文字列リスト As List(Of String),
                                 引文字列 As String) As List(Of String)

        'listremoveは末尾に\が無くても普通に削除してくれる

        Dim s As String = ""
        Dim t As String = ""

        For Each m As String In 引文字列リスト

            If Not m.EndsWith("\") Then

                s = m & "\"

            Else

                s = m

            End If

            If Not 引文字列.EndsWith("\") Then

                t = 引文字列 & "\"

            Else

                t = 引文字列

            End If

            ' The method returns right after Remove, so the list is not enumerated again after
            ' being changed. Only the first match is removed, and the argument list itself is
            ' modified.
            If s = t Then 引文字列リスト.Remove(m) : Return 引文字列リスト

        Next

        Return 引文字列リスト

    End Function


    ''' <summary>
    ''' Each item is prefixed with the separator, so the result starts with the separator; an empty
    ''' list gives "".
    ''' </summary>
    Function 文字列取得_リストを連結文字列(引文字列リスト As List(Of String)) As String

        Dim 連結文 As String = ""

        For Each m As String In 引文字列リスト

            連結文 &= "\■▼■▼■▼\" & m

        Next

        Return 連結文

    End Function

    ''' <summary>
    ''' 親である必要の無い要素を追加
    ''' </summary>
    ''' <param name="引親フルパスリスト"></param>
    ''' <param name="引ルートフルパス"></param>
    Function リスト取得_本当は親でないといけない上位フォルダリスト(
                                         引親フルパスリスト As List(Of String),
                                         引ルートフルパス As String
                             ) As List(Of String)

        Dim newList As New List(Of String)
        Dim workList As New List(Of String)


        workList = コピーListOf円付String(引親フルパスリスト)

        For Each l As String In workList

            'リストリセット
            Dim itiji As New List(Of String)

            '引数をリセットするから
            itiji = リスト取得_上位フォルダフルパスリスト円付(l, 引ルートフルパス)

            If IsNothing(itiji) Then
                Continue For
            End If

            For Each n As String In itiji


                ' This test is exact, while the test against newList below ignores a missing
                ' trailing "\".
                If 引親フルパスリスト.Contains(n) Then Continue For

                If 文字列リストContains(newList, n) Then Continue For

                newList.Add(n)

            Next

        Next

        Return newList

    End Function

    Public Function 文字列バージョン情報ショート() As String

        Dim asm As System.Reflection.Assembly =
System.Reflection.Assembly.GetExecutingAssembly()
        Dim ver As Version = asm.GetName().Version

        Dim 表記V As String = "VER" & ver.ToString

        Return 表記V

    End Function

    Public Function 文字列バージョン情報() As String

        Dim asm As System.Reflection.Assembly =
System.Reflection.Assembly.GetExecutingAssembly()
        Dim ver As Version = asm.GetName().Version

        Dim 表記V As String = "VER" & ver.ToString
        Dim 表記C As String = DateTime.Today.Year.ToString
        Dim ソフト表記 As String =
                            "PictExplore工事写真エクスプローラ" & 表記V &
        vbCrLf & "Copyright (C) 2007-" & 表記C & " velravo. All Rights Reserved. "

        Return ソフト表記

    End Function


    ''' <summary>
    ''' Joins each element's folder path with a CRLF after every line, including the last.
    ''' </summary>
    Public Function フォ要素リストをテキストリターン(仮リスト As List(Of フォルダ要素型)) As String
        Dim テキスト As String = ""
        For Each 文字 As フォルダ要素型 In 仮リスト
            テキスト &= 文字.フォルダパス & vbCrLf
        Next
        Return テキスト

    End Function


    Public Function 文字列リストをテキストリターン(仮リスト As List(Of String)) As String
        Dim テキスト As String = ""
        For Each 文字 As String In 仮リスト
            テキスト &= 文字 & vbCrLf
        Next
        Return テキスト

    End Function

    ''' <summary>
    ''' Shows the list in a message box, one item per line. The overload below does the same for an
    ''' array.
    ''' </summary>
    Public Sub 文字列リスト表示(仮リスト As List(Of String))
        Dim テキスト As String = ""
        For Each 文字 As String In 仮リスト
            テキスト &= 文字 & vbCrLf
        Next
        MsgBox(テキスト)

    End Sub

    Public Sub 文字列リスト表示(仮リスト As String())
        Dim テキスト As String = ""
        For Each 文字 As String In 仮リスト
            テキスト &= 文字 & vbCrLf
        Next
        MsgBox(テキスト)

    End Sub

End Module
