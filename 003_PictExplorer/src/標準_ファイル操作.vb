Imports System.IO
Imports System.Text.RegularExpressions

''' <summary>
''' 標準　ファイルとフォルダの移動・コピー・ボツ箱・新規作成・名前変更・月まとめ・写真取込
''' </summary>
Partial Module 標準

#Region "移動とコピー"
    ''' <summary>
    ''' ファイルを先フォルダにコピーまたは移動（方法が "コピー" 以外は移動）。
    ''' 同じ名前があれば a(2).jpg のように名前を変える。写真の付属ファイル（文字メモ・図形・豆図）も一緒に運ぶ。
    ''' </summary>
    ''' <returns>先フォルダでのファイル名。失敗したら ""</returns>
    Public Function FS上のファイルコピームーブ処理(元ファイル As String, 先フォルダ As String, 方法 As String) As String
        ' Copying or moving the photo and its companion files share one Try, so any failure
        ' returns "", even when the photo itself has already been copied or moved.
        Try
            ' The free name is built from the destination folder and the source file name.
            ' File.Copy and File.Move here do not overwrite, so they need a name nobody holds yet.
            Dim 先ファイル As String = New お試し標準クラス.標準クラスの中().パス取得_重複のないファイル(Path.Combine(先フォルダ, Path.GetFileName(元ファイル)))
            ' Only the exact string "コピー" copies. Any other value, a misspelling included, moves.
            If 方法 = "コピー" Then
                File.Copy(元ファイル, 先ファイル)
            Else
                File.Move(元ファイル, 先ファイル)
            End If
            ' Indices 0 to 2 are the three companion kinds. Each is named after the photo's new
            ' name, so a photo renamed to a(2).jpg takes companions named after a(2).jpg.
            For i As Integer = 0 To 2
                付属ファイルを運ぶ(付属ファイルパス(元ファイル, i), 付属ファイルパス(先ファイル, i), 方法)
            Next
            ' Only the file name is returned, not the full path.
            Return Path.GetFileName(先ファイル)
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' 写真の付属ファイル　0:文字メモ（[PX]名前.txt）　1:図形（名前.ZKI）　2:豆図（名前.MMZ）
    ''' </summary>
    Private Function 付属ファイルパス(写真パス As String, 番号 As Integer) As String
        ' Any number other than 0 or 1 gives the 豆図 path.
        Select Case 番号
            Case 0
                ' The prefix goes before the whole file name with its extension kept, so photo
                ' a.jpg has a memo named prefix + "a.jpg.txt".
                Return Path.Combine(Path.GetDirectoryName(写真パス), My.Resources.コメントファイルの頭文字 & Path.GetFileName(写真パス) & ".txt")
            Case 1
                ' The extension is appended to the full path, giving a.jpg plus the extension, not
                ' a replaced extension.
                Return 写真パス & My.Resources.図形の拡張子
            Case Else
                Return 写真パス & My.Resources.豆図の拡張子
        End Select
    End Function

    Private Sub 付属ファイルを運ぶ(元 As String, 先 As String, 方法 As String)
        ' A missing companion is skipped without error.
        If Not File.Exists(元) Then Exit Sub
        '写真の名前は重ならないので、先にあるのは持ち主のいない付属ファイル
        If File.Exists(先) Then File.Delete(先)
        ' The stale file is deleted first because these calls do not overwrite an existing target.
        If 方法 = "コピー" Then
            File.Copy(元, 先)
        Else
            File.Move(元, 先)
        End If
    End Sub

    ''' <summary>
    ''' フォルダを丸ごと先フォルダの中にコピーまたは移動（方法が "コピー" 以外は移動）。同じ名前があれば名前を変える。
    ''' </summary>
    ''' <returns>先フォルダでのフォルダ名。失敗したら ""</returns>
    Public Function FS上のフォルダコピームーブ処理(元フォルダ As String, 先フォルダ As String, 方法 As String) As String
        Try
            元フォルダ = 元フォルダ.TrimEnd("\"c, "/"c)
            ' The trailing separators are trimmed just before this, so GetFileName gives the
            ' folder's own name: C:\A\B\ gives B, not "".
            Dim 先 As String = New お試し標準クラス.標準クラスの中().パス取得_重複のないフォルダ(Path.Combine(先フォルダ, Path.GetFileName(元フォルダ)))
            If 方法 = "コピー" Then
                FileIO.FileSystem.CopyDirectory(元フォルダ, 先)
            Else
                FileIO.FileSystem.MoveDirectory(元フォルダ, 先)
            End If
            Return Path.GetFileName(先)
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' 写真やフォルダを、その場所のボツ箱フォルダ（設定.ボツ箱の場所番号による）に移す
    ''' </summary>
    ''' <returns>成功したら True</returns>
    Public Function ボツ箱に移動(パス As String) As Boolean
        パス = パス.TrimEnd("\"c, "/"c)
        ' The trash folder is worked out from the item's parent folder and created if it is
        ' missing.
        Dim ボツ箱 As String = パス取得_ボツ箱(Path.GetDirectoryName(パス))
        Directory.CreateDirectory(ボツ箱)
        ' Anything that is not a directory goes to the file routine, so a path that no longer
        ' exists returns False through its "".
        If Directory.Exists(パス) Then
            Return FS上のフォルダコピームーブ処理(パス, ボツ箱, "移動") <> ""
        End If
        Return FS上のファイルコピームーブ処理(パス, ボツ箱, "移動") <> ""
    End Function
#End Region

#Region "新規作成と名前の変更"
    ''' <summary>
    ''' 親フォルダの中にフォルダを作る。使えない文字は _ に、同じ名前があれば 名前(2) にする
    ''' </summary>
    ''' <returns>作ったフォルダのパス</returns>
    Public Function フォルダ新規作成(親フォルダ As String, フォルダ名 As String) As String
        ' The name is trimmed and its forbidden characters are replaced before the duplicate
        ' check, so "a/b" becomes "a_b".
        Dim 希望 As String = Path.Combine(親フォルダ, 文字列取得_パス禁止文字置換(フォルダ名.Trim))
        Dim 作成先 As String = New お試し標準クラス.標準クラスの中().パス取得_重複のないフォルダ(希望)
        Directory.CreateDirectory(作成先)
        Return 作成先
    End Function

    ''' <summary>
    ''' フォルダの名前を変える。取込先やお気に入り・アルバムに登録したフォルダは変えない
    ''' </summary>
    ''' <param name="なぜ不可なのか">変えられないときの理由</param>
    ''' <returns>新しいパス。変えられないときは ""</returns>
    Public Function フォルダ名変更(フォルダパス As String, 新しい名前 As String, ByRef なぜ不可なのか As String) As String
        フォルダパス = フォルダパス.TrimEnd("\"c, "/"c)
        ' The check may fill in its own reason. The generic message is used only when it leaves
        ' the reason empty.
        If Not 判定_リネームしても良いパスです(フォルダパス, なぜ不可なのか) Then
            If なぜ不可なのか = "" Then なぜ不可なのか = "このフォルダの名前は変更できません"
            Return ""
        End If
        ' A name is refused when replacing its forbidden characters would change it: "a:b" differs
        ' from "a_b".
        If 新しい名前 = "" OrElse 新しい名前 <> 文字列取得_パス禁止文字置換(新しい名前) Then
            なぜ不可なのか = "フォルダ名に使えない文字が含まれています"
            Return ""
        End If
        Dim 新しいパス As String = Path.Combine(Path.GetDirectoryName(フォルダパス), 新しい名前)
        ' A file with the same name also blocks the rename.
        If Directory.Exists(新しいパス) OrElse File.Exists(新しいパス) Then
            なぜ不可なのか = "同じ名前のフォルダがあります"
            Return ""
        End If
        Directory.Move(フォルダパス, 新しいパス)
        Return 新しいパス
    End Function
#End Region

#Region "月単位でまとめる"
    ''' <summary>
    ''' 日付で始まる名前のフォルダ（2024年05月03日、2024-05-03、20240503 など）を「2024年05月」のフォルダに入れる
    ''' </summary>
    ''' <returns>月のフォルダにまとめたフォルダの数</returns>
    Public Function コマンドフォルダまとめる月単位(フォルダ As String) As Integer
        ' A missing folder gives 0 before anything is listed.
        If Not 判定_フォルダは存在します(フォルダ) Then Return 0
        Dim まとめた数 As Integer = 0
        For Each 子フォルダ As String In Directory.GetDirectories(フォルダ)
            ' The pattern is a four-digit year, then a one- or two-digit month between separators
            ' or two digits with no separator, then a day. A month folder such as 2024年05月 has no
            ' day digits after 月, so it never matches again.
            Dim 日付 As Match = Regex.Match(Path.GetFileName(子フォルダ), "^(\d{4})(?:[年\-_.](\d{1,2})[月\-_.]|(\d{2}))(\d{1,2})")
            If Not 日付.Success Then Continue For
            ' Only one of groups 2 and 3 takes part, so joining them gives the month digits: "05"
            ' becomes 5.
            Dim 月 As Integer = CInt(日付.Groups(2).Value & 日付.Groups(3).Value)
            ' The month must be 1 to 12. The day is not checked.
            If 月 < 1 OrElse 月 > 12 Then Continue For

            ' The month is padded, so 2024-5-03 goes into 2024年05月.
            Dim 月フォルダ As String = Path.Combine(フォルダ, 日付.Groups(1).Value & "年" & 月.ToString("00") & "月")
            Directory.CreateDirectory(月フォルダ)
            If FS上のフォルダコピームーブ処理(子フォルダ, 月フォルダ, "移動") <> "" Then まとめた数 += 1
        Next
        Return まとめた数
    End Function
#End Region

#Region "写真取込"
    ''' <summary>
    ''' コピー元（SDカードやデジカメのフォルダ、サブフォルダ含む）の写真を取込先にコピーする。
    ''' ch5撮影日毎に仕分ける なら撮影日、ch2取込日でフォルダ分け なら今日の「2024年05月03日」フォルダに入れる。
    ''' ch1コピー後削除 ならコピー元から消す（移動）。
    ''' </summary>
    ''' <returns>取り込んだ写真の数</returns>
    Public Function 写真取込実行(取込設定 As 取込設定クラス, 取込先 As String) As Integer
        Dim 写真リスト As New List(Of String)
        ' Every subfolder is searched. The extension test ignores case, so .jpg and .Jpeg are both
        ' taken.
        For Each パス As String In Directory.GetFiles(取込設定.コピー元フォルダパス, "*", SearchOption.AllDirectories)
            Dim 拡張子 As String = Path.GetExtension(パス).ToUpper
            If 拡張子 = ".JPG" OrElse 拡張子 = ".JPEG" Then 写真リスト.Add(パス)
        Next

        Dim 取込数 As Integer = 0
        Dim 進捗 As New プログレスフォーム
        進捗.Tx1.Text = "写真を取り込んでいます"
        進捗.PB1.Maximum = 写真リスト.Count
        進捗.Show()
        For Each 写真 As String In 写真リスト
            ' DoEvents lets a cancel press set the flag. It is checked before each photo, so the
            ' current copy always finishes.
            Application.DoEvents()
            If モジュール宣言用_処理中断 Then Exit For
            進捗.PB1.Value += 1

            Dim 先フォルダ As String = 取込先
            ' When both options are set, sorting by shooting date wins over sorting by import
            ' date.
            If 取込設定.ch5撮影日毎に仕分ける Then
                先フォルダ = Path.Combine(取込先, 撮影日取得(写真).ToString("yyyy年MM月dd日"))
            ElseIf 取込設定.ch2取込日でフォルダ分け Then
                先フォルダ = Path.Combine(取込先, Date.Now.ToString("yyyy年MM月dd日"))
            End If
            Directory.CreateDirectory(先フォルダ)
            If FS上のファイルコピームーブ処理(写真, 先フォルダ, If(取込設定.ch1コピー後削除, "移動", "コピー")) <> "" Then 取込数 += 1
        Next
        進捗.Close()
        進捗.Dispose()
        ' Photos that failed or came after a cancel are not counted.
        Return 取込数
    End Function

    ''' <summary>
    ''' EXIF の撮影日時（DateTimeOriginal）。無ければファイルの更新日時
    ''' </summary>
    Friend Function 撮影日取得(写真パス As String) As Date
        Try
            Using fs As FileStream = File.OpenRead(写真パス)
                Using 画像 As Image = Image.FromStream(fs, False, False)
                    ' Tag 0x9003 is EXIF DateTimeOriginal. Its ASCII value ends in a null byte,
                    ' which is trimmed before the exact parse.
                    If Array.IndexOf(画像.PropertyIdList, &H9003) >= 0 Then
                        Dim 日時 As String = System.Text.Encoding.ASCII.GetString(画像.GetPropertyItem(&H9003).Value).TrimEnd(ChrW(0))
                        ' A value that does not fit the format throws, and the Catch falls through
                        ' to the write time.
                        Return Date.ParseExact(日時, "yyyy:MM:dd HH:mm:ss", Nothing)
                    End If
                End Using
            End Using
        Catch ex As Exception
            '読めない EXIF は更新日時で
        End Try
        ' Reached when the tag is absent or anything above failed.
        Return File.GetLastWriteTime(写真パス)
    End Function
#End Region

End Module
