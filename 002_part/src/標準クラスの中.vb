Imports System.IO
Imports System.Windows.Forms

Public Class 標準クラスの中

#Region "パス取得"
    ''' <summary>
    ''' Builds the path of 写真取込の達人.exe under the Program Files folder. It only combines strings and
    ''' does not check that the file exists.
    ''' </summary>
    Public Function パス取得取込の達人のEXEパス()
        Dim strPF As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ProgramFiles)
        Dim str写真取込の達人 As String = "jallavia\PictExplore工事写真エクスプローラ\写真取込の達人.exe"
        Dim str写真取込の達人EXEパス As String
        str写真取込の達人EXEパス = Path.Combine(strPF, str写真取込の達人)
        Return str写真取込の達人EXEパス
    End Function

    ''' <summary>
    ''' Builds the path of PictExplorer.exe in the same product folder the same way, with no
    ''' existence check.
    ''' </summary>
    Public Function パス取得PictExplorerのEXEパス()
        Dim strPF As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ProgramFiles)
        Dim strPictExplorer As String = "jallavia\PictExplore工事写真エクスプローラ\PictExplorer.exe"
        Dim strPictExplorerEXEパス As String
        strPictExplorerEXEパス = Path.Combine(strPF, strPictExplorer)
        Return strPictExplorerEXEパス
    End Function

    ''' <summary>
    ''' The number is appended directly to the file name, so 番号 3 gives "文字窓の雛形3.txt" inside the
    ''' per-user app folder.
    ''' </summary>
    Public Function パス取得文字窓の雛形を記載したテキストのパス(ByVal 番号 As Integer)
        Dim str個人アプリケータフォルダ As String = パス取得ユーザーアプリフォルダ()
        Dim str雛形テキストファイル名 As String = "文字窓の雛形" & 番号 & ".txt"
        Dim str雛形テキストパス As String
        str雛形テキストパス = Path.Combine(str個人アプリケータフォルダ, str雛形テキストファイル名)
        Return str雛形テキストパス
    End Function

    ''' <summary>
    ''' The text file sits in the per-user app folder. 分類前フォルダのツリーから選択から登録処理実行 writes it and
    ''' パス取得分類前フォルダパス reads it.
    ''' </summary>
    Public Function パス取得分類前フォルダパスを記載したテキストのパス()
        Dim str個人アプリケータフォルダ As String = パス取得ユーザーアプリフォルダ()
        Dim str分類前フォルダパスファイル名 As String = "分類前フォルダパス.txt"
        Dim strテキストパス As String = Path.Combine(str個人アプリケータフォルダ, str分類前フォルダパスファイル名)
        Return strテキストパス
    End Function
    ''' <summary>
    ''' Returns the whole content of that text file as the path, or "" when the file does not exist.
    ''' The content is returned exactly as stored, with no trimming.
    ''' </summary>
    Public Function パス取得分類前フォルダパス()
        Dim strテキストパス = CType(パス取得分類前フォルダパスを記載したテキストのパス(), String)
        Dim strパス As String
        If System.IO.File.Exists(strテキストパス) Then
            ' Reads with code page 932 (Shift_JIS), the same encoding the writer uses, so Japanese
            ' folder names survive the round trip.
            Dim sr As New StreamReader(strテキストパス, System.Text.Encoding.GetEncoding(932))
            If IsNothing(sr) Then
                strパス = ""
            Else
                strパス = sr.ReadToEnd
            End If
            sr.Close()
        Else
            strパス = ""
        End If
        Return strパス
    End Function
#End Region

#Region "ファイルパス取得"
    ''' <summary>
    ''' Lets the user pick a file but returns that file's parent folder, ending in "\". Cancel gives
    ''' "". Example: choosing C:\写真\a.jpg returns "C:\写真\".
    ''' </summary>
    Public Function フォルダパス_FROMサムネイル(ByVal コメント As String, Optional ByVal 初期フォルダ As String = "") As String
        Dim [of] As New OpenFileDialog()
        [of].FileName = ""

        ' An empty or missing 初期フォルダ falls back to the desktop.
        If System.IO.Directory.Exists(初期フォルダ) Then
            [of].InitialDirectory = 初期フォルダ
        Else
            [of].InitialDirectory = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop)
        End If

        [of].Filter = _
            "JPGファイル(*.jpg;*.jpeg)|*.jpg;*.jpeg|すべてのファイル(*.*)|*.*"
        [of].FilterIndex = 1

        [of].Title = コメント

        [of].RestoreDirectory = True

        If [of].ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            フォルダパス_FROMサムネイル = System.IO.Directory.GetParent([of].FileName).ToString()
            ' A drive root such as "C:\" already ends with "\", so this check keeps the separator
            ' from being doubled.
            If Not フォルダパス_FROMサムネイル.EndsWith("\") Then
                フォルダパス_FROMサムネイル = フォルダパス_FROMサムネイル & "\"
            End If
        Else
            フォルダパス_FROMサムネイル = ""
        End If

    End Function
    ''' <summary>
    ''' Uses the same dialog setup as フォルダパス_FROMサムネイル but returns the chosen file's full path, or
    ''' "" on Cancel.
    ''' </summary>
    Public Function ファイルパス_FROMサムネイル(ByVal コメント As String, Optional ByVal 初期フォルダ As String = "") As String
        Dim [of] As New OpenFileDialog()
        [of].FileName = ""

        If System.IO.Directory.Exists(初期フォルダ) Then
            [of].InitialDirectory = 初期フォルダ
        Else
            [of].InitialDirectory = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop)
        End If

        [of].Filter = _
            "JPGファイル(*.jpg;*.jpeg)|*.jpg;*.jpeg|すべてのファイル(*.*)|*.*"

        [of].FilterIndex = 1

        [of].Title = コメント

        [of].RestoreDirectory = True

        If [of].ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            'OKボタンがクリックされたとき、選択されたファイル名を取得
            ファイルパス_FROMサムネイル = CType([of].FileName, String)
            'ユーザーが選択したファイル名を返す
        Else
            ファイルパス_FROMサムネイル = ""
        End If
    End Function

    ''' <summary>
    ''' Lets the user choose a folder from the tree and stores it as the unsorted-photo folder. A
    ''' cancelled dialog or a folder refused by the access check returns early and leaves the stored
    ''' file untouched.
    ''' </summary>
    Public Sub 分類前フォルダのツリーから選択から登録処理実行()
        Dim str分類前フォルダパス = フォルダパス_FROMツリー("", Nothing)
        If str分類前フォルダパス = "" Then
            Exit Sub
        End If
        Dim strテキストパス As String = パス取得分類前フォルダパスを記載したテキストのパス()
        ' Append False overwrites the file, and Write adds no newline, so パス取得分類前フォルダパス reads back
        ' the bare path.
        Dim sw As New StreamWriter(strテキストパス, False, System.Text.Encoding.GetEncoding(932))
        sw.Write(str分類前フォルダパス)
        sw.Close()
    End Sub

    ''' <summary>
    ''' Shows a folder browser, owned by め when one is given. It returns the chosen path only when
    ''' 判定工事写真エクスプローラ上のアクセス権限 answers "許可". Cancel or a refused folder both return "".
    ''' </summary>
    Public Function フォルダパス_FROMツリー(ByVal コメント As String, Optional ByVal め As Object = Nothing) As String
        Dim fbd As New FolderBrowserDialog()

        fbd.Description = コメント
        'ルートフォルダを指定する
        '指定しない場合、デスクトップ
        fbd.RootFolder = System.Environment.SpecialFolder.Desktop
        '最初に選択するフォルダを指定する
        'RootFolder以下にあるフォルダである必要がある
        fbd.SelectedPath = 0
        '[新しいフォルダを作成する]ボタンを表示する
        fbd.ShowNewFolderButton = True

        Dim strフォルダ As String
        If IsNothing(め) Then
            If fbd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                strフォルダ = fbd.SelectedPath
                If 判定工事写真エクスプローラ上のアクセス権限(strフォルダ) <> "許可" Then
                    Return ""
                End If
                Return strフォルダ
            End If
        Else
            If fbd.ShowDialog(め) = Windows.Forms.DialogResult.OK Then
                strフォルダ = fbd.SelectedPath
                If 判定工事写真エクスプローラ上のアクセス権限(strフォルダ) <> "許可" Then
                    Return ""
                End If
                Return strフォルダ
            End If
        End If
        Return ""
    End Function

    ''' <summary>
    ''' Returns the folder that holds the running assembly file.
    ''' </summary>
    Public Function パス取得GetAppPath() As String
        Return Path.GetDirectoryName( _
            System.Reflection.Assembly.GetExecutingAssembly().Location)
    End Function
    ''' <summary>
    ''' Returns the all-users app data folder plus "jallavia\PictExplore\". The relative part ends
    ''' in "\", so the result does too.
    ''' </summary>
    Public Function パス取得オールユーザーアプリフォルダ() As String
        Dim strAppPath As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData)
        Dim strアプリケータフォルダ As String = "jallavia\PictExplore\"
        Dim str個人アプリケータフォルダ As String
        str個人アプリケータフォルダ = Path.Combine(strAppPath, strアプリケータフォルダ)
        Return str個人アプリケータフォルダ
    End Function
    ''' <summary>
    ''' Per-user (roaming) app data version of the folder above. The template and unsorted-folder
    ''' text files are built from this path.
    ''' </summary>
    Public Function パス取得ユーザーアプリフォルダ() As String
        Dim strAppPath As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData)
        Dim strアプリケータフォルダ As String = "jallavia\PictExplore\"
        Dim str個人アプリケータフォルダ As String
        str個人アプリケータフォルダ = Path.Combine(strAppPath, strアプリケータフォルダ)
        Return str個人アプリケータフォルダ
    End Function

    ''' <summary>
    ''' Returns the wished path if it is free; otherwise it adds "(n)" before the extension,
    ''' starting at 2. Example: with a.jpg and a(2).jpg present, D:\x\a.jpg becomes D:\x\a(3).jpg.
    ''' Nothing is created, so the name is only known free at the moment of the check.
    ''' </summary>
    Public Function パス取得_重複のないファイル(ByVal 希望フルパス As String) As String
        Dim intBang As Integer
        Dim tmpName As String = System.IO.Path.GetFileNameWithoutExtension(希望フルパス)
        Dim str親 As String = System.IO.Path.GetDirectoryName(希望フルパス)
        Dim tmpExt As String = System.IO.Path.GetExtension(希望フルパス)

        Dim tmpname2 As String = tmpName & tmpExt
        Dim Target As String = Path.Combine(str親, tmpname2)

        Dim resFlg As Boolean = True
        intBang = 1

        ' Loops until a name that is not an existing file is found. Only files are tested, not
        ' folders of the same name.
        While resFlg
            If System.IO.File.Exists(Target) Then
                resFlg = True
                intBang += 1
                tmpname2 = tmpName & "(" & intBang & ")" & tmpExt
                Target = Path.Combine(str親, tmpname2)
            Else
                resFlg = False
            End If
        End While
        パス取得_重複のないファイル = Target
    End Function
    ''' <summary>
    ''' Folder counterpart of パス取得_重複のないファイル. "C:\a\b" becomes "C:\a\b(2)", then "C:\a\b(3)" and so
    ''' on while those folders exist. The result has no trailing "\".
    ''' </summary>
    Public Function パス取得_重複のないフォルダ(ByVal 希望フルパス As String) As String
        ' With the trailing "\", the first GetDirectoryName strips only the separator and the
        ' second yields the parent. Example: "C:\a\b\" → "C:\a\b" → "C:\a".
        If Not 希望フルパス.EndsWith("\") Then
            希望フルパス = 希望フルパス & "\"
        End If
        Dim di As New DirectoryInfo(希望フルパス) '希望されるフォルダの情報を取得
        Dim str希望フォルダ名 As String = di.Name
        Dim str親 As String = Path.GetDirectoryName(Path.GetDirectoryName(希望フルパス))
        Dim tmpTarget As String = Path.Combine(str親, str希望フォルダ名)

        Dim resFlg As Boolean = True
        Dim intBang As Integer = 1
        While resFlg
            If Directory.Exists(tmpTarget) Then
                resFlg = True
                intBang += 1
                str希望フォルダ名 = di.Name & "(" & intBang & ")"
                tmpTarget = Path.Combine(str親, str希望フォルダ名)
            Else
                resFlg = False
            End If
        End While
        パス取得_重複のないフォルダ = tmpTarget
    End Function


#End Region
#Region "ファイル数取得"
    ''' <summary>
    ''' Counts files in the folder itself (subfolders are not searched) whose extension matches
    ''' either argument. Case and any leading dot are ignored, and a missing folder gives 0.
    ''' Example: "jpg" and ".JPEG" count both a.JPG and b.jpeg.
    ''' </summary>
    Public Function 拡張子のファイル個数取得(ByVal フォルダパス As String, ByVal 拡張子1 As String, Optional ByVal 拡張子2 As String = "") As Integer
        '拡張子1と拡張子2にドットは不要。例"jpg"
        If System.IO.Directory.Exists(フォルダパス) = False Then
            Return 0
        End If

        Dim di As New DirectoryInfo(フォルダパス) '指定したフォルダの情報を取得
        Dim 該当ファイル個数 As Integer = 0
        'フォルダ以下のすべてのファイルを列挙する
        Dim fi As FileInfo
        Dim fis() As System.IO.FileInfo = di.GetFiles
        For Each fi In fis
            '拡張子を調べる
            Dim strフォーマット名 As String = fi.Extension.ToUpper.TrimStart("."c)
            If strフォーマット名 = 拡張子1.ToUpper.TrimStart("."c) Then
                該当ファイル個数 += 1
            ElseIf 拡張子2 <> "" AndAlso strフォーマット名 = 拡張子2.ToUpper.TrimStart("."c) Then
                該当ファイル個数 += 1
            End If
        Next
        Return 該当ファイル個数
    End Function

#End Region

#Region "判定"

    ''' <summary>
    ''' Checks whether the folder can be written by appending an empty line to a randomly named file
    ''' in it. Any exception, whatever its cause, is reported as not writable (True).
    ''' </summary>
    Public Function 判定システム上書込不可ならtrue(ByVal パス As String) As Boolean
        Dim strファイル As String
        Dim bln結果flg As Boolean = False
        strファイル = Path.Combine(パス, Path.GetRandomFileName())
        Try
            Dim sw As New StreamWriter(strファイル, True)
            sw.WriteLine("")
            sw.Close()
        Catch ex As Exception
            bln結果flg = True
        Finally
            ' The test file is deleted in Finally, so it is removed whether or not the write
            ' succeeded.
            File.Delete(strファイル)
        End Try
        Return bln結果flg
    End Function

    ''' <summary>
    ''' Returns "許可" or a message string, and callers treat anything other than "許可" as a refusal.
    ''' Folders on a drive other than the desktop's drive always get "許可". On the desktop's drive,
    ''' only paths under Documents, Desktop or Pictures pass.
    ''' </summary>
    Public Function 判定工事写真エクスプローラ上のアクセス権限(ByVal フォルダパス As String) As String
        判定工事写真エクスプローラ上のアクセス権限 = "不許可"                 '初期値は不許可
        フォルダパス = 文字列パス大文字円付(フォルダパス)                      '文字列はすべて大文字に。円マークつけて
        Dim strDesktop As String = 文字列パス大文字円付(System.Environment.GetFolderPath( _
            System.Environment.SpecialFolder.DesktopDirectory))         'デスクトップ
        Dim strPath對象ドライブ As String = 文字列パス大文字円付( _
            System.IO.Path.GetPathRoot(フォルダパス))               '対象フォルダのルート
        Dim strPathデスクトップドライブ As String = 文字列パス大文字円付( _
                   System.IO.Path.GetPathRoot(strDesktop))                  'システムドライブのルート

        ' Drive roots are compared case-insensitively after normalising. For example, "D:\"
        ' against "C:\" skips the folder checks entirely.
        If StrComp(strPath對象ドライブ, strPathデスクトップドライブ, CompareMethod.Text) = 0 Then
            'システムドライブの場合
            Dim strMy文書 As String = 文字列パス大文字円付( _
                System.Environment.GetFolderPath( _
                System.Environment.SpecialFolder.Personal))
            Dim strMy画像 As String = 文字列パス大文字円付( _
                System.Environment.GetFolderPath( _
                System.Environment.SpecialFolder.MyPictures))
            '対象フォルダがマイドキュメント、デスクトップもしくは画像フォルダの配下フォルダであれば
            If フォルダパス.Contains(strMy文書) Then

            Else
                If フォルダパス.Contains(strDesktop) Then

                ElseIf フォルダパス.Contains(strMy画像) Then

                Else
                    Return "システムドライブでは特定のフォルダしか操作できません。"
                End If
            End If

        End If
        Return "許可"
    End Function

#End Region

#Region "戻値あり汎用"
    ''' <summary>
    ''' Returns the last segment of the path via DirectoryInfo, so "C:\a\b" gives "b". The folder
    ''' does not have to exist.
    ''' </summary>
    Public Function 文字列フォルダ名取得(ByVal フルパス As String) As String
        Dim di As New DirectoryInfo(フルパス)
        Return di.Name
    End Function
    Public Function テスト文字() As String
        Return "テスト成功"
    End Function
    ''' <summary>
    ''' Normalises a path for comparison by adding a trailing "\" and upper-casing it, e.g.
    ''' "c:\data" → "C:\DATA\".
    ''' </summary>
    Public Function 文字列パス大文字円付(ByVal パス As String) As String
        If Not パス.EndsWith("\") Then
            パス = パス & "\"
        End If
        Return パス.ToUpper
    End Function
#End Region

#Region "駄目な関数"
    ''' <summary>
    ''' Holds the value the predicate below compares against, because a List predicate receives only
    ''' the element. It is Shared, so each search sets it just before calling FindIndex or Find.
    ''' </summary>
    Private Shared Predicate_比較名 As String = ""
    ''' <summary>
    ''' Tests case-insensitive equality with Predicate_比較名 (CompareMethod.Text).
    ''' </summary>
    Private Shared Function Predicate_ファイル名で検索(ByVal 文字列 As String) As Boolean
        If StrComp(文字列, Predicate_比較名, CompareMethod.Text) = 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Returns a new list in which the 挿入する配列 items are moved next to 挿入先の文字列. They land before it
    ''' when they came from below and after it when they came from above. Any Nothing argument
    ''' returns Nothing, and the input lists are not changed.
    ''' </summary>
    Public Function 文字列の並べ替え( _
            ByVal 元の配列 As List(Of String), _
            ByVal 挿入する配列 As List(Of String), _
            ByVal 挿入先の文字列 As String) As List(Of String)

        If IsNothing(元の配列) Then
            Return Nothing
        End If
        If IsNothing(挿入する配列) Then
            Return Nothing
        End If
        If IsNothing(挿入先の文字列) Then
            Return Nothing
        End If

        Dim li文字列 As New List(Of String)
        '挿入する配列の挿入先前の文字列のインデックス取得
        Predicate_比較名 = 挿入先の文字列
        Dim i挿入先番号 As Integer = 元の配列.FindIndex(AddressOf Predicate_ファイル名で検索)
        ' An unknown target is treated as index 0, so the moved items go to the front.
        If i挿入先番号 = -1 Then
            i挿入先番号 = 0
        End If

        '挿入する配列の最後の文字列が下の行にある場合の行移動数
        Dim i移動量 As Integer = -1
        ' Finds the largest index that any moved item has in the original list. Items that are not
        ' found give -1 and never raise it.
        For Each strサムネイル番号 In 挿入する配列
            Predicate_比較名 = strサムネイル番号
            If i移動量 < 元の配列.FindIndex(AddressOf Predicate_ファイル名で検索) Then
                i移動量 = 元の配列.FindIndex(AddressOf Predicate_ファイル名で検索)
            End If
        Next

        '挿入先の文字列が上の行で 挿入する配列の文字列が下の行ならば
        Dim i移動前一つ手前番号 As Integer
        ' Example moving up: in [A,B,C,D,E], move [D] to B → target 1, largest 3, cut at 0, result
        ' [A,D,B,C,E]. Example moving down: move [B] to D → target 3, largest 1, cut at 3, result
        ' [A,C,D,B,E].
        If i移動量 > i挿入先番号 Then
            i移動前一つ手前番号 = i挿入先番号 - 1
        Else
            '挿入先の文字列が下の行で 挿入する配列の文字列が上の行
            i移動前一つ手前番号 = i挿入先番号
        End If

        ' A cut of -1 (moving up onto the first item) skips this loop, so the moved items come
        ' first.
        If i移動前一つ手前番号 >= 0 Then
            '元の配列 を　DST配列に追加
            For i = 0 To i移動前一つ手前番号
                Dim S As String = 元の配列(i)
                If 挿入する配列.Contains(S) = False Then
                    li文字列.Add(元の配列(i))
                End If
            Next
        End If
        '挿入する配列の追加
        For Each strサムネイル番号 In 挿入する配列
            Predicate_比較名 = strサムネイル番号
            ' Find returns the original list's element, so its own spelling is kept. Items absent
            ' from the original are dropped.
            Dim s As String = 元の配列.Find(AddressOf Predicate_ファイル名で検索)
            If IsNothing(s) = False Then
                li文字列.Add(s)
            End If
        Next

        ' Adds the remaining originals after the cut, again leaving out the moved items so none
        ' appears twice.
        If i移動前一つ手前番号 + 1 <= 元の配列.Count - 1 Then
            For i = i移動前一つ手前番号 + 1 To 元の配列.Count - 1
                Dim S As String = 元の配列(i)
                If 挿入する配列.Contains(S) = False Then
                    li文字列.Add(元の配列(i))
                End If
            Next
        End If
        Return li文字列
    End Function
#End Region

#Region "新しい並び替え技術"
    ''' <summary>
    ''' Wraps IsNumeric and returns the Boolean result as Object.
    ''' </summary>
    Public Function 数値ですか(ByVal 文字列 As String)
        If IsNumeric(文字列) Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' True only for numeric strings without a fractional part: "3.0" gives True and "2.5" gives
    ''' False. The string is converted to Double when it is passed to IsDecimal.
    ''' </summary>
    Public Function 整数かどうか(ByVal stTarget As String)
        If CType(数値ですか(stTarget), Boolean) = False Then
            Return False
        End If
        If IsDecimal(stTarget) Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Uses Double.TryParse with NumberStyles.Any and no provider, so the current culture's
    ''' separators, currency symbol and thousands marks are accepted.
    ''' </summary>
    Public Function 数値ですか_文字列(ByVal stTarget As String) As Boolean
        Dim d As Double
        Return Double.TryParse(stTarget, _
            Globalization.NumberStyles.Any, Nothing, d)
    End Function

    '小数点を持つ場合はtrue
    Public Shared Function IsDecimal(ByVal dValue As Double) As Boolean
        Dim bolReturn As Boolean
        ' Subtracting Floor leaves the fractional part. For negatives, -2.5 - (-3) = 0.5, so the
        ' result is still True.
        If dValue - Math.Floor(dValue) = 0 Then
            bolReturn = False
        Else
            bolReturn = True
        End If
        Return bolReturn
    End Function
#End Region

End Class
