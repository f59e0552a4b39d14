' Shared helpers for a photo-folder program: startup checks that seed a per-user application
' folder from an all-users folder and stamp a version flag file, path normalisation and
' comparison, folder permission probes, XML and binary saving of album data, filtering dropped
' files to JPEG, and a batch conversion of where photo memos are stored. 必要ファイルの有無確認 runs at
' startup before other code relies on the user folder, because it creates that folder, copies
' missing files and calls 取り込み先初期値セット. The permission functions return the string 許可 on success
' and a readable message otherwise. Path comparisons work on upper-cased strings ending in a
' separator, so c:\photos and C:\Photos\ compare equal.
Option Explicit On
Imports System.IO.File
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Windows.Forms.DragEventArgs
Imports System.Windows.Forms
Imports System.Windows.Forms.DataGridView
Imports ClosedXML.Excel
Imports System.Xml
Imports System.Xml.Serialization
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Partial Module 標準
    ''' <summary>
    ''' Creates the folder only when it is missing; CreateDirectory also builds any missing parent
    ''' folders, and the returned DirectoryInfo is not used.
    ''' </summary>
    Friend Sub 判定してフォルダがなければ作る(フォルダフルパス As String)
        'プロパティ系の関数に持って行こうと思ったが
        'ほかで応用できないのでこちらにおいておく。（標準）
        If IO.Directory.Exists(フォルダフルパス) Then
        Else
            Dim di As IO.DirectoryInfo = IO.Directory.CreateDirectory(フォルダフルパス)
        End If
    End Sub

    ''' <summary>
    ''' Only builds the path of _製品版.db inside the per-user application folder; nothing here checks
    ''' that the file exists.
    ''' </summary>
    Public Function パス取得_製品版() As String
        Dim 出力 As String = IO.Path.Combine(パス取得ユーザーアプリフォルダ, "_製品版.db")
        Return 出力
    End Function

    ''' <summary>
    ''' Waits about st milliseconds while keeping the UI responsive: DoEvents lets queued window
    ''' messages run, and the 10 ms sleep keeps the loop from spinning, so st = 3000 gives roughly
    ''' 300 passes.
    ''' </summary>
    Public Sub 指定時間待機(st As Integer)
        Dim ct1 As Long = Environment.TickCount
        Do While (System.Environment.TickCount - ct1) < st
            System.Windows.Forms.Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub
    ''' <summary>
    ''' Refreshes the per-user folder from the all-users folder on demand; unlike 必要ファイルの有無確認 it
    ''' does not check folders or write the version flag, and 確認フラグファイルパス is computed but not used.
    ''' </summary>
    Public Sub 必要ファイルをコピー実行()
        ' Flag file name from the major and revision numbers, revision padded to two digits: major
        ' 3 and revision 5 give 3.05.txt.
        Dim 書式 As String = "{0}.{1:00}.txt"
        Dim バージョン文字列 As String = String.Format(書式, My.Application.Info.Version.Major, My.Application.Info.Version.Revision)

        Dim オールユーザーアプリフォルダ As String = パス取得オールユーザーアプリフォルダ()
        Dim ユーザーアプリフォルダ As String = パス取得ユーザーアプリフォルダ()
        Dim 確認フラグファイルパス As String = IO.Path.Combine(ユーザーアプリフォルダ, バージョン文字列)

        Dim ソースファイル達() As String = IO.Directory.GetFiles(オールユーザーアプリフォルダ)
        For Each ソースファイルフルパス As String In ソースファイル達
            Dim ソースファイル単体 As String = IO.Path.GetFileName(ソースファイルフルパス)
            Dim ユーザーファイルフルパス As String = IO.Path.Combine(ユーザーアプリフォルダ, ソースファイル単体)
            ' The two Excel template files named in resources are copied only when absent so a
            ' user's edited copy survives; every other file overwrites the user copy.
            If (ソースファイル単体 = My.Resources.エクセル書式ファイル名) Or (ソースファイル単体 = My.Resources.エクセル書式ファイル名新) Then
                If IO.File.Exists(ユーザーファイルフルパス) Then
                    '必要なし
                Else
                    IO.File.Copy(ソースファイルフルパス, ユーザーファイルフルパス, True)
                End If
            Else
                IO.File.Copy(ソースファイルフルパス, ユーザーファイルフルパス, True)
            End If
        Next
    End Sub

    ''' <summary>
    ''' アップグレードが必要な場合　アップグレード_初期設定ができます。
    ''' プログラムが必要とするファイルを確認する
    '''   共有フォルダがあるか、ない場合はエラー終了
    '''   ユーザーフォルダがなければ作成する
    ''' </summary>
    Public Sub 必要ファイルの有無確認()
        Dim 書式 As String = "{0}.{1:00}.txt"
        Dim バージョン文字列 As String = String.Format(書式, My.Application.Info.Version.Major, My.Application.Info.Version.Revision)

        Dim オールユーザーアプリフォルダ As String = パス取得オールユーザーアプリフォルダ()
        Dim ユーザーアプリフォルダ As String = パス取得ユーザーアプリフォルダ()
        Dim 確認フラグファイルパス As String = IO.Path.Combine(ユーザーアプリフォルダ, バージョン文字列)
        ' This history file marks that some version has already run in this user folder, which is
        ' what tells an upgrade apart from a first install.
        Dim 動態確認フラグファイルパス As String = IO.Path.Combine(ユーザーアプリフォルダ, "VER３起動履歴.txt")

        '共有側がなくなったときに
        If Not IO.Directory.Exists(オールユーザーアプリフォルダ) Then
            ' Without the shared folder nothing can be seeded, so two messages are shown for about
            ' three seconds each and End then stops the whole process.
            SpSc.セットメッセージ("プログラムの起動に必要なファイルがありません。" & vbCrLf & "インストールをやり直す必要があるかもしれません。")
            指定時間待機(3000)
            SpSc.セットメッセージ("プログラムを終了します。")
            指定時間待機(3000)
            End
        End If

        'ユーザーフォルダがない場合
        If Not IO.Directory.Exists(ユーザーアプリフォルダ) Then
            モジュ_フォルダがない_初回起動です = True
            ' First run: the flag is set for other code to read and the empty folder is created so
            ' the copy loop below has a target.
            IO.Directory.CreateDirectory(ユーザーアプリフォルダ)
        End If

        'ユーザーフォルダはあるがバージョン違いの場合
        If Not File.Exists(確認フラグファイルパス) Then

            '旧バージョン設定があるならアップグレード_フォルダー設定を行う。
            If File.Exists(動態確認フラグファイルパス) Then
                SpSc.セットメッセージ("設定情報をアップグレード版にコピーします")
                ' Settings are upgraded from the previous version only when an earlier run is
                ' recorded and the user answers Yes; each settings class is upgraded and saved on
                ' its own.
                If MsgBox("前回の起動時とバージョンが違います。" & vbCrLf & "前回の設定を更新しますか？" & vbCrLf & vbCrLf & "★エラー対策の初期化後の場合は「いいえ」としてください" & vbCrLf & vbCrLf, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    設定.Default.Upgrade()
                    設定.Default.Save()
                    初回実行設定.Default.Upgrade()
                    初回実行設定.Default.Save()
                    My.Settings.Upgrade()
                    My.Settings.Save()
                End If
            End If

            ' Reached whenever the current version's flag file is missing, whether on a first run
            ' or after a version change.
            SpSc.セットメッセージ("ソースファイルが最新版ではありません。" & vbCrLf & "共有フォルダからユーザーフォルダにコピーします。")

            Dim ソースファイル達() As String = IO.Directory.GetFiles(オールユーザーアプリフォルダ)
            For Each ソースファイルフルパス As String In ソースファイル達
                Dim ソースファイル単体 As String = IO.Path.GetFileName(ソースファイルフルパス)
                Dim ユーザーファイルフルパス As String = IO.Path.Combine(ユーザーアプリフォルダ, ソースファイル単体)

                ' Existing user files are kept, so only files new to the user folder are copied;
                ' 必要ファイルをコピー実行 instead overwrites.
                If File.Exists(ユーザーファイルフルパス) Then
                    '必要なし
                Else
                    IO.File.Copy(ソースファイルフルパス, ユーザーファイルフルパス, True)
                End If

            Next
            取り込み先初期値セット()

            ' バージョン.txt has to be in the user folder here, copied by the loop above; it seeds the
            ' run history file once and is then renamed to the version flag, so the next start of
            ' the same version skips this block. Because Move removes it, a later version finds it
            ' absent and copies it again from the shared folder.
            Dim バージョンシード As String = System.IO.Path.Combine(ユーザーアプリフォルダ, "バージョン.txt")
            If Not IO.File.Exists(動態確認フラグファイルパス) Then
                IO.File.Copy(バージョンシード, 動態確認フラグファイルパス)
            End If
            IO.File.Move(バージョンシード, 確認フラグファイルパス)

            Dim ipDi As New System.IO.DirectoryInfo(ユーザーアプリフォルダ)

            ' The user folder is marked hidden once; if it already is, only a console line is
            ' written.
            If (ipDi.Attributes And IO.FileAttributes.Hidden) = IO.FileAttributes.Hidden Then
                System.Console.WriteLine("隠し属性があります。")
            Else
                ipDi.Attributes = ipDi.Attributes Or IO.FileAttributes.Hidden
            End If

        End If
    End Sub

    ''' <summary>
    ''' Resets each of the two import destinations to its default under My Documents when the stored
    ''' folder no longer exists; the settings are not saved here.
    ''' </summary>
    Public Sub 取り込み先初期値セット()
        If Not Directory.Exists(設定.Default.コピー先フォルダパス１) Then
            設定.Default.コピー先フォルダパス１ = パス取得マイドキュ内初期取込先１()
        End If
        If Not Directory.Exists(設定.Default.コピー先フォルダパス２) Then
            設定.Default.コピー先フォルダパス２ = パス取得マイドキュ内初期取込先２()
        End If
    End Sub

    ''' <summary>
    ''' 利用頻度高い
    ''' </summary>
    ''' <param name="引fileフルパス"></param>
    ''' <returns>単なるフォルダ名を返す。</returns>
    Public Function 文字列フォルダ名取得fromファイルパス(引fileフルパス As String) As String

        ' Empty input returns an empty string before GetDirectoryName is reached.
        If 引fileフルパス = "" Then
            Return ""
        End If

        ' Takes the name of the folder holding the file: C:\Photos\Site\a.jpg gives Site.
        Dim ディレクトリフルパス As String = IO.Path.GetDirectoryName(引fileフルパス)
        Dim DI As IO.DirectoryInfo = New IO.DirectoryInfo(ディレクトリフルパス)
        Return DI.Name

    End Function

    ''' <summary>
    ''' 利用頻度高い
    ''' </summary>
    ''' <param name="引dirフルパス"></param>
    ''' <returns>単なるフォルダ名を返す。</returns>
    Public Function 文字列フォルダ名取得(引dirフルパス As String) As String
        ' An empty path yields a fixed not-found text instead of a name, so callers can display
        ' the result directly.
        If 引dirフルパス = "" Then
            Return "<<<フォルダがみつかりません>>>"
        End If
        ' Name is the last path segment, and a trailing backslash is ignored, so C:\Photos\ gives
        ' Photos.
        Dim DI As IO.DirectoryInfo = New IO.DirectoryInfo(引dirフルパス)
        Return DI.Name
    End Function


    ''' <summary>
    ''' The path is first made to end in one backslash and then passed through 文字列取得_削る文末 with a
    ''' count of 1 before the last segment is taken, so folder and file paths are handled the same
    ''' way whether or not they ended in a backslash.
    ''' </summary>
    Public Function 文字列フォルダ名または拡張子付きファイル名(フルパス As String) As String
        If Not フルパス.EndsWith("\") Then
            フルパス = フルパス & "\"
        End If
        Dim 一旦 As String = 文字列取得_削る文末(フルパス, 1, True)
        Return Path.GetFileName(一旦)
    End Function

    ''' <summary>
    ''' Replaces the quick folder list with a fresh list holding My Pictures and then My Documents,
    ''' each labelled with its last path segment, and saves both settings classes so the list
    ''' persists; a new node is made for the second entry so the first is not overwritten.
    ''' </summary>
    Public Sub クイックリスト_newして_マイ登録()
        設定.Default.クイックフォルダリスト = New List(Of クイックフォルダノード)
        Dim C As New クイックフォルダノード

        Dim マイ写真 As String = System.Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
        C.パス = マイ写真
        C.読み名 = 文字列フォルダ名取得(マイ写真)
        設定.Default.クイックフォルダリスト.Add(C)

        C = New クイックフォルダノード
        Dim マイ書類 = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        C.パス = マイ書類
        C.読み名 = 文字列フォルダ名取得(マイ書類)
        設定.Default.クイックフォルダリスト.Add(C)

        初回実行設定.Default.Save()
        設定.Default.Save()
    End Sub

    ''' <summary>
    ''' Writes the album tree array as XML and reports success. The folder must exist and pass the
    ''' write probe first; each failure shows two message boxes, the reason then the folder, and
    ''' returns False. Any read-only attribute on the target is cleared before FileMode.Create
    ''' truncates or creates the file, and serialization errors also return False.
    ''' </summary>
    Public Function 配列保存のアルバムツリー型(保存先フルパス As String, 操作配列() As アルバムツリー型) As Boolean
        Dim 保存先フォルダパス As String = IO.Path.GetDirectoryName(保存先フルパス)
        配列保存のアルバムツリー型 = True

        If Not IO.Directory.Exists(保存先フォルダパス) Then
            配列保存のアルバムツリー型 = False
            MsgBox("保存先のフォルダが見つかりません")
            MsgBox(保存先フォルダパス)
            Exit Function
        End If

        '上書き権限調べてからのほうがいいだろう
        If 判定システム上書込不可ならtrue(保存先フォルダパス) Then
            配列保存のアルバムツリー型 = False
            MsgBox("保存先のフォルダは読取専用です")
            MsgBox(保存先フォルダパス)
            Exit Function
        End If

        Try
            Dim SUCCESS1 As Boolean = FSOクラス.読み取り専用あったので解除しました(保存先フルパス)

            Dim serializer As System.Xml.Serialization.XmlSerializer = New System.Xml.Serialization.XmlSerializer(GetType(アルバムツリー型()))
            Using fs As System.IO.FileStream = New System.IO.FileStream(保存先フルパス, System.IO.FileMode.Create)
                serializer.Serialize(fs, 操作配列)
            End Using
        Catch ex As Exception
            配列保存のアルバムツリー型 = False
            MsgBox("アルバム指定でエラー")
        End Try

    End Function

    ''' <summary> 1.0 </summary>
    Public Function 配列保存のアルバム配列型(保存先フルパス As String, 操作配列() As フォルダ要素型) As Boolean
        ' Same checks and flow as 配列保存のアルバムツリー型, but for a flat フォルダ要素型 array.
        Dim 保存先フォルダパス As String = IO.Path.GetDirectoryName(保存先フルパス)
        配列保存のアルバム配列型 = True

        If Not IO.Directory.Exists(保存先フォルダパス) Then
            配列保存のアルバム配列型 = False
            MsgBox("保存先のフォルダが見つかりません")
            MsgBox(保存先フォルダパス)
            Exit Function
        End If

        '上書き権限調べてからのほうがいいだろうね
        If 判定システム上書込不可ならtrue(保存先フォルダパス) Then
            配列保存のアルバム配列型 = False
            MsgBox("保存先のフォルダは読取専用です")
            MsgBox(保存先フォルダパス)
            Exit Function
        End If

        Dim serializer As XmlSerializer = New XmlSerializer(GetType(フォルダ要素型()))

        Try
            Dim SUCCESS1 As Boolean = FSOクラス.読み取り専用あったので解除しました(保存先フルパス)
            Using fs As FileStream = New FileStream(保存先フルパス, FileMode.Create)
                serializer.Serialize(fs, 操作配列)
            End Using
        Catch ex As Exception
            配列保存のアルバム配列型 = False
            MsgBox("配列保存でエラー")
        End Try

    End Function

    ''' <summary>
    ''' Folder paths are equal ignoring case, one leading space and a trailing separator; existing
    ''' folders are expanded with GetFullPath first so relative forms match. For example "
    ''' c:\photos" and "C:\Photos\" are equal, and an empty argument gives False.
    ''' </summary>
    Public Function 判定フォルダパス比較(A As String, B As String) As Boolean
        A = 関数頭の文字除去(A, " ")
        B = 関数頭の文字除去(B, " ")
        判定フォルダパス比較 = False
        If A = "" Or B = "" Then Exit Function
        If Directory.Exists(A) Then
            A = System.IO.Path.GetFullPath(A)
        End If
        If Directory.Exists(B) Then
            B = System.IO.Path.GetFullPath(B)
        End If
        If Not A.EndsWith(Path.DirectorySeparatorChar) Then A = A & Path.DirectorySeparatorChar
        If Not B.EndsWith(Path.DirectorySeparatorChar) Then B = B & Path.DirectorySeparatorChar
        A = A.ToUpper
        B = B.ToUpper
        判定フォルダパス比較 = (StrComp(A, B, CompareMethod.Text) = 0)
    End Function

    ''' <summary>
    ''' Appends a backslash only when missing; an already terminated path comes back unchanged.
    ''' </summary>
    Public Function 文字列取得_えんをつける(フォルダパス As String) As String
        文字列取得_えんをつける = フォルダパス
        If Not フォルダパス.EndsWith("\") Then
            文字列取得_えんをつける = フォルダパス & "\"
        End If
    End Function
    ''' <summary>
    ''' TrimEnd removes every trailing backslash, and the result is cross-checked against 文字列取得_削る文末
    ''' trimming one character; when they disagree, as with a path ending in two backslashes, a
    ''' message is shown and the text エラー is returned instead of a path.
    ''' </summary>
    Public Function 文字列取得_えんを削る(フォルダパス As String) As String
        文字列取得_えんを削る = フォルダパス
        If フォルダパス.EndsWith("\") Then
            Dim Junb As String = 文字列取得_削る文末(フォルダパス, 1, True)
            文字列取得_えんを削る = フォルダパス.TrimEnd("\"c)
            If Not 判定_同じ文字列2018(文字列取得_えんを削る, Junb) Then
                MsgBox("FSO導入時エラー" & vbCrLf &
                "えんを削除で失敗しています" & vbCrLf &
                文字列取得_えんを削る & vbCrLf &
                Junb & vbCrLf)
                Return "エラー"
            End If
        End If
    End Function
    ''' <summary>
    ''' Removes at most one leading occurrence, so two leading spaces leave one; Left of Nothing is
    ''' an empty string, so Nothing passes through unchanged.
    ''' </summary>
    Public Function 関数頭の文字除去(文字列 As String, 除去文字 As String) As String
        If Microsoft.VisualBasic.Left(文字列, 1) = 除去文字 Then
            文字列 = Microsoft.VisualBasic.Right(文字列, 文字列.Length - 1)
        End If
        Return 文字列
    End Function

    ''' <summary>
    ''' Same normalisation as 判定フォルダパス比較, except that no trailing separator is added and GetFullPath
    ''' is applied only to existing files.
    ''' </summary>
    Public Function 判定ファイルパス比較(A As String, B As String) As Boolean
        A = 関数頭の文字除去(A, " ")
        B = 関数頭の文字除去(B, " ")
        判定ファイルパス比較 = False
        If IsNothing(A) Or IsNothing(B) Then Exit Function

        If A = "" Or B = "" Then Exit Function
        If File.Exists(A) Then
            A = System.IO.Path.GetFullPath(A)
        End If
        If File.Exists(B) Then
            B = System.IO.Path.GetFullPath(B)
        End If
        A = A.ToUpper
        B = B.ToUpper
        判定ファイルパス比較 = (StrComp(A, B, CompareMethod.Text) = 0)
    End Function

    ''' <summary>
    ''' Case-insensitive equality for plain names; Nothing or empty on either side gives False, so
    ''' two empty names do not match.
    ''' </summary>
    Public Function 判定ファイル名比較(A As String, B As String) As Boolean
        判定ファイル名比較 = False
        If IsNothing(A) Or IsNothing(B) Then Exit Function
        If A = "" Or B = "" Then Exit Function
        A = A.ToUpper
        B = B.ToUpper
        判定ファイル名比較 = (StrComp(A, B, CompareMethod.Text) = 0)
    End Function


    ''' <summary>
    ''' NumberStyles.Any with the invariant culture accepts signs, thousands separators, parentheses
    ''' and exponents, so "1,000" gives 1000; i is set to 0 on failure.
    ''' </summary>
    Public Function 判定整数かどうか(文字列 As String, ByRef i As Integer) As Boolean

        If Integer.TryParse(文字列, Globalization.NumberStyles.Any, Globalization.NumberFormatInfo.InvariantInfo, i) Then

            Return True
        Else

            Return False
        End If

    End Function
    ''' <summary>
    ''' Double form of the same parse: "1.5e3" gives 1500.
    ''' </summary>
    Public Function 判定数値かどうか(文字列 As String, ByRef d As Double) As Boolean

        If Double.TryParse(文字列, Globalization.NumberStyles.Any, Globalization.NumberFormatInfo.InvariantInfo, d) Then

            Return True
        Else

            Return False
        End If

    End Function

    ''' <summary>
    ''' Turns a drop into a list of paths: one dropped folder is returned alone, otherwise only
    ''' items ending in .jpg or .jpeg in any case are kept. The event must carry FileDrop data.
    ''' </summary>
    Public Function リスト取得外部ファイル(e As System.Windows.Forms.DragEventArgs) As List(Of String)
        リスト取得外部ファイル = Nothing
        リスト取得外部ファイル = New List(Of String)
        Dim 取得物() As String = CType(e.Data.GetData(DataFormats.FileDrop, False), String())


        'フォルダがあれば　一番_最初
        If 取得物.Length = 1 Then
            ' The folder case applies only when exactly one item is dropped; with several items
            ' folders are filtered out, and a single non-folder item falls through to the
            ' extension filter.
            For Each 要素 As String In 取得物
                If 判定Exists(要素) = 0 Then
                    リスト取得外部ファイル.Add(要素)
                    Exit Function
                End If
            Next
        End If

        For Each 要素 As String In 取得物

            Dim 要素拡張子 As String = Path.GetExtension(要素).ToUpper
            If 要素拡張子 = ".JPG" Then
            ElseIf 要素拡張子 = ".JPEG" Then
            Else
                Continue For
            End If
            リスト取得外部ファイル.Add(要素)
        Next
        Return リスト取得外部ファイル

    End Function

    '文字列_パス大文字円付
    ''' <summary>
    ''' 文字列の最後に円がなければ足して、全部大文字にする
    ''' </summary>
    ''' <param name="パス">フルパスやね</param>
    ''' <returns>パスの最後に　円つき　</returns>
    Public Function 文字列パス大文字円付(パス As String) As String
        ' Adds a trailing backslash and upper-cases, so c:\photos becomes C:\PHOTOS\, the form the
        ' location rule uses for its Contains checks.
        If Not パス.EndsWith("\") Then
            パス = パス + "\"
        End If
        Return パス.ToUpper

    End Function

    ''' <summary>
    ''' 使う感じで、全部大文字にはしない。
    ''' </summary>
    ''' <param name="パス"></param>
    ''' <returns></returns>
    Public Function 文字列パス円付(パス As String) As String
        ' Same as 文字列パス大文字円付 but keeps the original casing.
        If Not パス.EndsWith("\") Then
            パス = パス + "\"
        End If
        Return パス

    End Function

    ''' <summary>
    ''' ファイルシステムオブジェクトの存在しないフォルダの場合を省く。
    ''' </summary>
    ''' <param name="フォルダパス"></param>
    ''' FSO群がいらない場合はWindowsAPI優先。
    ''' <returns>
    ''' </returns>
    Public Function 判定読込権限(フォルダパス As String) As String
        ' Checks run in order and stop at the first failure: existence, whether listing subfolders
        ' throws, then the location rule; on failure the location rule runs a second time to
        ' supply its message.
        If Not Directory.Exists(フォルダパス) Then Return "ドロップ元が存在しません"
        If 判定システム上アクセス不可ならtrue(フォルダパス) Then Return "読込むフォルダにアクセス権限がありません。"
        If 判定工事写真エクスプローラ上のアクセス権限(フォルダパス) <> "許可" Then Return 判定工事写真エクスプローラ上のアクセス権限(フォルダパス)
        Return "許可"
    End Function
    ''' <summary>
    ''' システム上可能であっても、工事写真エクスプローラ上の制限を設ける場合
    ''' </summary>
    ''' <param name="引フォルダパス">これから書き込もうとするフォルダパス</param>
    ''' <returns></returns>
    Public Function 判定工事写真エクスプローラ上のアクセス権限(引フォルダパス As String) As String
        判定工事写真エクスプローラ上のアクセス権限 = "不許可"
        '大文字円付に
        引フォルダパス = 文字列パス大文字円付(引フォルダパス)
        'ルートドライブが
        Dim フォルダのルートドライブ As String = 文字列パス大文字円付(System.IO.Path.GetPathRoot(引フォルダパス))
        'システムドライブと同じなら
        If StrComp(フォルダのルートドライブ, モジュ_システムドライブ, CompareMethod.Text) = 0 Then
            'システムドライブ内にある場合
            If 引フォルダパス.Contains(モジュ_マイドキュメントパス) Then 'マイドキュメント内にある場合
            ElseIf 引フォルダパス.Contains(モジュ_デスクトップパス) Then 'デスクトップ内にある場合
            ElseIf 引フォルダパス.Contains(モジュ_マイピクチャパス) Then 'マイピクチャー内にある場合
            ElseIf 引フォルダパス.Contains(モジュ_ダウンロードパス) Then 'ダウンロード内にある場合
            Else
                判定工事写真エクスプローラ上のアクセス権限 = "システムドライブでは特定のフォルダしか操作できません。"
                ' Reached only for a folder on the system drive that lies in none of the stored My
                ' Documents, Desktop, My Pictures or Downloads paths; folders on other drives are
                ' allowed outright. Contains is case-sensitive, so the match relies on those
                ' stored paths having the same casing as the upper-cased folder path.
                Exit Function
            End If
        End If
        判定工事写真エクスプローラ上のアクセス権限 = "許可"
    End Function

    ''' <summary>
    ''' 書込できるかどうかなので、存在チェックも兼ねる
    ''' </summary>
    ''' <param name="フォルダパス"></param>
    ''' <returns></returns>
    Public Function 判定書込権限(フォルダパス As String) As String
        ' Write counterpart of 判定読込権限: existence through 判定FSOフォルダ存在, a real write probe, then the
        ' location rule, returning 許可 or the first message.
        If Not 判定FSOフォルダ存在(フォルダパス) Then Return "書込み先のフォルダが存在しません"
        If 判定システム上書込不可ならtrue(フォルダパス) Then Return "書き込むフォルダに書込権限がありません"
        Dim 結果 As String = 判定工事写真エクスプローラ上のアクセス権限(フォルダパス)
        If 結果 <> "許可" Then Return 結果
        Return "許可"
    End Function

    ''' <summary>
    ''' Returns 0 for the same folder, 1 when 右 is inside 左, 2 when 左 is inside 右 and -1 otherwise.
    ''' The trailing separator keeps sibling names apart: C:\AB\X\ does not start with C:\A\, so
    ''' C:\A and C:\AB\X give -1.
    ''' </summary>
    Public Function 判定親子関係(左 As String, 右 As String) As Integer
        '戻り値は0なら同じ　1なら右は左の子　2なら左は右の子
        判定親子関係 = -1
        左 = 関数頭の文字除去(左, " ")
        右 = 関数頭の文字除去(右, " ")
        If Not (左.EndsWith(Path.DirectorySeparatorChar)) Then 左 = 左 & Path.DirectorySeparatorChar
        If Not (右.EndsWith(Path.DirectorySeparatorChar)) Then 右 = 右 & Path.DirectorySeparatorChar
        左 = 左.ToUpper
        右 = 右.ToUpper
        ' Both paths now end in a separator, so File.Exists is false inside 判定ファイルパス比較 and plain
        ' case-insensitive equality decides.
        If 判定ファイルパス比較(左, 右) Then
            判定親子関係 = 0
        ElseIf 右.StartsWith(左) Then
            '右フォルダのトップと左フォルダの名前が同じならば
            判定親子関係 = 1
        ElseIf 左.StartsWith(右) Then
            判定親子関係 = 2
        Else
        End If
    End Function

    ''' <summary>
    ''' Returns a message when source and destination are the same folder or the destination lies
    ''' inside the source; otherwise the result keeps its initial value 許可. For example C:\A and
    ''' c:\a\b give the child-folder message.
    ''' </summary>
    Public Function 判定元先の関係(元 As String, 先 As String) As String
        判定元先の関係 = "許可"
        If Not 元.EndsWith(Path.DirectorySeparatorChar) Then 元 = 元 & Path.DirectorySeparatorChar
        If Not 先.EndsWith(Path.DirectorySeparatorChar) Then 先 = 先 & Path.DirectorySeparatorChar
        元 = 元.ToUpper
        先 = 先.ToUpper
        ' Comparison is done after both sides are upper-cased and end in a separator, so C:\A and
        ' c:\a\ count as the same folder.
        If StrComp(元, 先, CompareMethod.Text) = 0 Then Return "送り元と送り先が同じフォルダです"

        Dim ss As String = 先
        If 先.StartsWith(元) Then
            Return "送り先は送り元の子フォルダです"
        End If
    End Function

    ''' <summary>
    ''' Serialises any object graph with BinaryFormatter, replacing the file's contents after
    ''' clearing a read-only attribute; every type in the graph must be serializable, otherwise the
    ''' error message appears and False is returned.
    ''' </summary>
    Public Function MEをバイナリデータに保存する(保存先ファイルフルパス As String, オブジェクト As Object) As Boolean
        Try
            Dim SUCCESS1 As Boolean = FSOクラス.読み取り専用あったので解除しました(保存先ファイルフルパス)
            Dim bf As New BinaryFormatter()
            Using fsbin As New FileStream(保存先ファイルフルパス, FileMode.Create)

                bf.Serialize(fsbin, オブジェクト)
            End Using
            MEをバイナリデータに保存する = True
        Catch ex As Exception
            MsgBox("MEをバイナリに保存するときにエラーです。要素を保存できません")
            MEをバイナリデータに保存する = False
        End Try
    End Function

    ''' <summary>
    ''' ファイルなら1、フォルダなら0、どちらもなければ-1
    ''' </summary>
    Public Function 判定Exists(strPathName As String) As Integer
        ' Files are tested before folders; a path that is neither, including an empty one, gives
        ' -1.
        If IO.File.Exists(strPathName) Then
            Return 1
        ElseIf IO.Directory.Exists(strPathName) Then
            Return 0
        Else
            Return -1
        End If
    End Function

    ''' <summary>
    ''' Any exception from listing subfolders counts as no access, including a missing folder or an
    ''' invalid path; the listing itself is discarded.
    ''' </summary>
    Public Function 判定システム上アクセス不可ならtrue(パス As String) As Boolean
        Try
            Dim サブフォルダ達() As String = IO.Directory.GetDirectories(パス)
            判定システム上アクセス不可ならtrue = False
        Catch ex As Exception
            判定システム上アクセス不可ならtrue = True
        End Try
    End Function

    ''' <summary>
    ''' Probes write access by appending an empty line to a randomly named file inside the folder
    ''' and then deleting it; failure to create or write marks the folder as not writable. Deletion
    ''' is tried through モジュFSOくん first and File.Delete second.
    ''' </summary>
    Public Function 判定システム上書込不可ならtrue(パス As String) As Boolean
        Dim 書込不可 As Boolean = False
        Dim テストファイルパス As String = IO.Path.Combine(パス, IO.Path.GetRandomFileName())
        Try
            Dim sw As New IO.StreamWriter(テストファイルパス, True)
            sw.WriteLine("")
            sw.Close()
        Catch ex As Exception
            書込不可 = True
        Finally
            Try
                モジュFSOくん.DeleteFile(テストファイルパス, True)
            Catch ex2 As Exception
                IO.File.Delete(テストファイルパス)
            End Try
        End Try
        Return 書込不可
    End Function

    ''' <summary>
    ''' Reads the author, title and comment extended properties of 読込テスト.JPG in the user folder
    ''' through the Windows Shell COM objects and compares them with fixed marker values. The result
    ''' counts matches in that order: 0 none, 1 author, 2 author and title, 3 all three, and -1 when
    ''' any step throws, such as ParseName returning Nothing for a missing image.
    ''' </summary>
    Public Function 判定シェル可否() As Integer
        Dim 結果 As Integer = 0
        Dim テスト画像パス As String = IO.Path.Combine(パス取得ユーザーアプリフォルダ(), "読込テスト.JPG")
        Try
            Dim シェル As New Shell32.ShellClass()
            Dim フォルダ As String = IO.Path.GetDirectoryName(テスト画像パス)
            If Not フォルダ.EndsWith("\") Then フォルダ = フォルダ & "\"
            Dim ファイル名 As String = IO.Path.GetFileName(テスト画像パス)
            Dim アイテム As Shell32.FolderItem2 = CType(シェル.NameSpace(フォルダ).ParseName(ファイル名), Shell32.FolderItem2)
            Dim タイトルキー As String = "{F29F85E0-4FF9-1068-AB91-08002B27B3D9} 2"
            Dim 作成者キー As String = "{F29F85E0-4FF9-1068-AB91-08002B27B3D9} 4"
            Dim コメントキー As String = "{F29F85E0-4FF9-1068-AB91-08002B27B3D9} 6"
            If CStr(アイテム.ExtendedProperty(作成者キー)) = "黒王作成者" Then
                結果 = 1
                If CStr(アイテム.ExtendedProperty(タイトルキー)) = "黒王タイトル" Then
                    結果 = 2
                    If CStr(アイテム.ExtendedProperty(コメントキー)) = "黒王コメント" Then 結果 = 3
                End If
            End If
        Catch ex As Exception
            結果 = -1
        End Try
        Return 結果
    End Function

    ''' <summary>
    ''' Converts where photo memos are stored for every .jpg and .jpeg in a folder, optionally with
    ''' subfolders, after the user confirms the file count. 種別 picks the direction: 1 shell to text,
    ''' 4 shell to EXIF, 5 EXIF to text, 6 text to EXIF, while 2 and 3 only advance the progress
    ''' bar. A folder failing the write probe is refused with a message.
    ''' </summary>
    Public Sub メモ相互変換_実行(フォルダパス As String, 上書き As Boolean, サブフォルダ As Boolean, 種別 As Integer)
        If 判定システム上書込不可ならtrue(フォルダパス) Then
            MsgBox("表示中のフォルダは読み取り専用ですので、データ変換できません")
        Else
            Dim jpgファイル達() As String
            Dim jpegファイル達() As String
            Dim 対象ファイル達 As ArrayList
            Dim プログレス As プログレスフォーム

            Select Case サブフォルダ
                Case True
                    jpgファイル達 = IO.Directory.GetFiles(フォルダパス, "*.jpg", IO.SearchOption.AllDirectories)
                Case Else
                    jpgファイル達 = IO.Directory.GetFiles(フォルダパス, "*.jpg", IO.SearchOption.TopDirectoryOnly)
            End Select
            Select Case サブフォルダ
                Case True
                    jpegファイル達 = IO.Directory.GetFiles(フォルダパス, "*.jpeg", IO.SearchOption.AllDirectories)
                Case Else
                    jpegファイル達 = IO.Directory.GetFiles(フォルダパス, "*.jpeg", IO.SearchOption.TopDirectoryOnly)
            End Select

            対象ファイル達 = New ArrayList
            ' Both lists are merged so the progress maximum equals the total file count.
            For Each jpgファイル As String In jpgファイル達
                対象ファイル達.Add(jpgファイル)
            Next
            For Each jpegファイル As String In jpegファイル達
                対象ファイル達.Add(jpegファイル)
            Next

            If MsgBox(CStr(対象ファイル達.Count) & "　個のファイルを変換します。" & vbCrLf & "よろしいですか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

            プログレス = New プログレスフォーム
            プログレス.Tx1.Text = "写真メモの記録方法を変換中"
            プログレス.PB1.Maximum = 対象ファイル達.Count
            プログレス.PB1.Minimum = 0
            プログレス.PB1.Value = 0
            プログレス.Show()

            ' Progress advances before each file is processed, so the bar reaches its maximum on
            ' the last file; Refresh repaints because no message pump runs during the loop.
            For Each ファイル As String In 対象ファイル達
                プログレス.Refresh()
                プログレス.PB1.Value += 1
                プログレス.Tx1.Text = ファイル & vbCrLf & "写真メモの記録方法を変換中"
                Select Case 種別
                    Case 1
                        ' Each file gets its own ファイルプロパティクラス that reads the memo from one store
                        ' and writes it to another, and is released before the next file.
                        Dim 対象 As New ファイルプロパティクラス(ファイル)
                        対象.読込_シェル指定("")
                        対象.メモ保存_テキスト指定("")
                        対象 = Nothing
                    Case 2
                    Case 3
                    Case 4
                        Dim 対象 As New ファイルプロパティクラス(ファイル)
                        対象.読込_シェル指定("")
                        対象.メモ保存_EXIF指定("")
                        対象 = Nothing
                    Case 5
                        Dim 対象 As New ファイルプロパティクラス(ファイル)
                        対象.読込_EXIF指定("")
                        対象.メモ保存_テキスト指定("")
                        対象 = Nothing
                    Case 6
                        Dim 対象 As New ファイルプロパティクラス(ファイル)
                        対象.読込_テキスト指定("")
                        対象.メモ保存_EXIF指定("")
                        対象 = Nothing
                End Select
            Next

            プログレス.Close()
            プログレス.Dispose()
        End If
    End Sub

End Module
