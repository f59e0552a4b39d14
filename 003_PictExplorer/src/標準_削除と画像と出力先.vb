' Holds the module's file, image and output helpers: deleting the folders that match the
' resource-named discard pattern, clearing read-only attributes before recursive deletes, font
' pickers, rectangle maths for laying images out in a catalog grid, JPEG rotation through an
' external jpegtran process, rendering text to a JPEG, and the Excel export. The two deletion
' commands list their matches, ask for confirmation, then delete through DeleteDirectory, which
' clears read-only bits first. The grid functions build on each other: a cell rectangle is
' computed, then レクト_範囲_画像 fits the image into it. XL全体出力 runs its steps in order: Excel check,
' condition dialog, パス取得ベースフォルダ, folder creation, one export per page, a contents sheet, then
' ending Excel. 設定.Default carries the fonts and the last save location between calls.
Imports System.Windows.Forms
Imports System.Web
Imports System.Security.Permissions
Imports System.IO

Partial Module 標準

    ''' <summary>
    ''' Searches every depth under フォルダパス for folders matching the resource name. It shows the
    ''' matches in the notepad-style message and asks for confirmation before any delete. The write
    ''' check runs first, so nothing is listed for a folder that cannot be changed.
    ''' </summary>
    Public Sub ボツ箱完全消去_実行(フォルダパス As String)
        If 判定システム上書込不可ならtrue(フォルダパス) Then
            MsgBox("表示中のフォルダは読み取り専用ですので、削除できません")
            Exit Sub
        End If
        ' The resource string is a search pattern, not a path. With AllDirectories, a match nested
        ' inside another match is listed as well.
        Dim dirList As String() = System.IO.Directory.GetDirectories(フォルダパス, My.Resources.ゴミ箱フォルダの名称, IO.SearchOption.AllDirectories)
        Dim 削除フォルダリスト As New List(Of String)
        For Each 削除フォルダ In dirList
            削除フォルダリスト.Add(削除フォルダ)
        Next
        MsgBox("削除するフォルダの一覧を表示しますのでご確認お願いします")
        Dim テキストクリップボード As String = 文字列リストをテキストリターン(削除フォルダリスト)
        Dim メモ帳MSG As New メモ帳MSGクラス(メモ帳MSGファイルフルパス)
        メモ帳MSG.MsgBox(テキストクリップボード)
        ' With no matches the count reads 0. Answering Yes then runs an empty loop with
        ' PB1.Maximum at 0 and still reports completion.
        If MsgBox(削除フォルダリスト.Count & "　個のボツ箱フォルダを完全に削除します。" & vbCrLf & "よろしいですか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If

        Dim プログレスフォーム As New プログレスフォーム
        プログレスフォーム.Tx1.Text = "ボツ箱フォルダを削除中"
        プログレスフォーム.PB1.Maximum = 削除フォルダリスト.Count
        プログレスフォーム.PB1.Minimum = 0
        プログレスフォーム.PB1.Value = 0
        プログレスフォーム.Show()
        For Each 削除フォルダ In 削除フォルダリスト
            プログレスフォーム.Refresh()
            プログレスフォーム.PB1.Value += 1
            プログレスフォーム.Tx1.Text = 削除フォルダ & vbCrLf & "ボツ箱フォルダを削除中"
            削除フォルダ = 削除フォルダ.TrimEnd("\"c)
            ' A match nested inside a folder deleted earlier in this loop has already gone with
            ' its parent. It is skipped here instead of making the delete throw.
            If Not IO.Directory.Exists(削除フォルダ) Then
                Continue For
            End If
            DeleteDirectory(削除フォルダ)
        Next
        プログレスフォーム.Close()
        プログレスフォーム.Dispose()
        MsgBox("削除処理を完了しました")

    End Sub

    ''' <summary>
    ''' Searches with the same resource pattern and deletes the same way as ボツ箱完全消去_実行. The
    ''' difference is that the list is shown through 文字列リスト表示 instead of the notepad-style message.
    ''' </summary>
    Public Sub 指定フォルダ完全消去_実行(フォルダパス As String)
        If 判定システム上書込不可ならtrue(フォルダパス) Then
            MsgBox("表示中のフォルダは読み取り専用ですので、削除できません")
            Exit Sub
        End If
        Dim dirList As String() = System.IO.Directory.GetDirectories(フォルダパス, My.Resources.ゴミ箱フォルダの名称, IO.SearchOption.AllDirectories)
        Dim 削除フォルダリスト As New List(Of String)
        For Each 削除フォルダ In dirList
            削除フォルダリスト.Add(削除フォルダ)
        Next
        文字列リスト表示(削除フォルダリスト)
        If MsgBox(削除フォルダリスト.Count & "　個のボツ箱フォルダを完全に削除します。" & vbCrLf & "よろしいですか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If

        Dim プログレスフォーム As New プログレスフォーム
        プログレスフォーム.Tx1.Text = "ボツ箱フォルダを削除中"
        プログレスフォーム.PB1.Maximum = 削除フォルダリスト.Count
        プログレスフォーム.PB1.Minimum = 0
        プログレスフォーム.PB1.Value = 0
        プログレスフォーム.Show()
        For Each 削除フォルダ In 削除フォルダリスト
            プログレスフォーム.Refresh()
            プログレスフォーム.PB1.Value += 1
            プログレスフォーム.Tx1.Text = 削除フォルダ & vbCrLf & "ボツ箱フォルダを削除中"
            削除フォルダ = 削除フォルダ.TrimEnd("\"c)
            If Not IO.Directory.Exists(削除フォルダ) Then
                Continue For
            End If
            DeleteDirectory(削除フォルダ)
        Next
        プログレスフォーム.Close()
        プログレスフォーム.Dispose()
        MsgBox("削除処理を完了しました")
    End Sub

    ''' <summary>
    ''' The attributes are cleared first because DirectoryInfo.Delete(True) throws
    ''' UnauthorizedAccessException when it meets a read-only file.
    ''' </summary>
    Public Sub DeleteDirectory(ByVal dir As String)

        Dim dirInfo As New IO.DirectoryInfo(dir)

        'すべてのファイルとサブディレクトリの
        'ReadOnly属性を解除する
        RemoveReadonlyAttribute(dirInfo)

        '再帰的に削除する
        dirInfo.Delete(True)
    End Sub

    ''' <summary>
    ''' Works depth-first: the folder, then its files, then each subfolder through recursion, so the
    ''' call depth follows the folder depth.
    ''' </summary>
    Public Sub RemoveReadonlyAttribute(ByVal dirInfo As IO.DirectoryInfo)
        'ディレクトリの読み取り専用属性を解除する
        If (dirInfo.Attributes And IO.FileAttributes.ReadOnly) =
                        IO.FileAttributes.ReadOnly Then
            ' Assigning Normal replaces every attribute, so a read-only entry also loses Hidden,
            ' System and similar flags. Entries that are not read-only keep theirs.
            dirInfo.Attributes = IO.FileAttributes.Normal
        End If

        'ディレクトリ内のすべてのファイルの
        'ReadOnly属性を解除する
        For Each fi As IO.FileInfo In dirInfo.GetFiles()
            If (fi.Attributes And
                    IO.FileAttributes.ReadOnly) =
                                    IO.FileAttributes.ReadOnly Then
                fi.Attributes = IO.FileAttributes.Normal
            End If
        Next

        'サブディレクトリすべてに行う
        For Each di As IO.DirectoryInfo In dirInfo.GetDirectories()
            Call RemoveReadonlyAttribute(di)
        Next
    End Sub

    ''' <summary>
    ''' Returns the full paths of the immediate subfolders only, with no recursion. A folder that
    ''' does not exist gives an empty ArrayList, not Nothing.
    ''' </summary>
    Public Function 関数論理フォルダ取得(folder As String) As ArrayList
        Dim folderlist As ArrayList = Nothing
        folderlist = New ArrayList
        Dim subFolder As IO.DirectoryInfo()
        Dim di As IO.DirectoryInfo = Nothing
        subFolder = Nothing
        di = New IO.DirectoryInfo(folder)
        If di.Exists Then
            subFolder = di.GetDirectories
            For Each tFolder As IO.DirectoryInfo In subFolder
                folderlist.Add(tFolder.FullName)
            Next
        End If
        Return folderlist
    End Function

    ''' <summary>
    ''' Seeds the dialog with the saved print font and limits sizes to 6 through 24 points. The
    ''' choice is written back to 設定.Default.印刷フォント only when the dialog is not cancelled.
    ''' </summary>
    Public Sub 呼出コマンド印刷フォントダイアログ呼出()

        Dim dialog As New FontDialog

        '初期値の設定
        dialog.Font = 設定.Default.印刷フォント
        dialog.Color = Drawing.Color.Black
        dialog.MaxSize = 24
        dialog.MinSize = 6

        '存在しないフォントやスタイルが指定された時に警告する
        dialog.FontMustExist = True

        '縦書きフォントを含めない
        dialog.AllowVerticalFonts = False
        'Colorコントロールを表示しない
        dialog.ShowColor = False

        'エフェクトコントロールを表示しない
        dialog.ShowEffects = False

        '固定ピッチフォント以外も選択可能にする
        dialog.FixedPitchOnly = False

        'ベクタフォントを選択可能にする
        dialog.AllowVectorFonts = True

        'ダイアログを表示する（キャンセルされたか調べる）
        If dialog.ShowDialog = DialogResult.Cancel Then
            ' Cancel leaves the stored font unchanged. Any other result stores the dialog's font.
            Exit Sub
        End If

        '選択されたフォントを保存
        設定.Default.印刷フォント = dialog.Font

    End Sub

    ''' <summary>
    ''' Warns first that screen text and print differ, then runs the same dialog setup as the
    ''' print-font command against 設定.Default.画面フォント.
    ''' </summary>
    Public Sub 呼出コマンド画面フォントダイアログ呼出()

        MsgBox("●「画面の文字」と「印刷結果」はだいぶ違います。" & vbCrLf & vbCrLf & "－－－－－－－" & vbCrLf & "　　対策　　" & vbCrLf & "－－－－－－－" & vbCrLf & vbCrLf &
                "●画面上のフォントを設定することができます" & vbCrLf &
                "●画面上のフォントを印刷にあうように微調整してください" & vbCrLf)

        Dim dialog As New FontDialog

        '初期値の設定
        dialog.Font = 設定.Default.画面フォント
        dialog.Color = Drawing.Color.Black
        dialog.MaxSize = 24
        dialog.MinSize = 6

        '存在しないフォントやスタイルが指定された時に警告する
        dialog.FontMustExist = True

        '縦書きフォントを含めない
        dialog.AllowVerticalFonts = False
        'Colorコントロールを表示しない
        dialog.ShowColor = False

        'エフェクトコントロールを表示しない
        dialog.ShowEffects = False

        '固定ピッチフォント以外も選択可能にする
        dialog.FixedPitchOnly = False

        'ベクタフォントを選択可能にする
        dialog.AllowVectorFonts = True

        'ダイアログを表示する（キャンセルされたか調べる）
        If dialog.ShowDialog = DialogResult.Cancel Then
            Exit Sub
        End If

        '選択されたフォントを保存
        設定.Default.画面フォント = dialog.Font

    End Sub

    ''' <summary>
    ''' Fits an image of 指定サイズ inside 指定範囲 at its own aspect ratio and centres it. One dimension
    ''' fills the range and the other is scaled. CInt uses banker's rounding on the halves.
    ''' </summary>
    Public Function レクト_範囲_画像(指定範囲 As Rectangle, 指定サイズ As Size) As Rectangle
        Dim 画像幅 As Integer = 指定サイズ.Width
        Dim 画像長 As Integer = 指定サイズ.Height
        Dim 範囲左 As Integer = 指定範囲.Left
        Dim 範囲上 As Integer = 指定範囲.Top
        Dim 範囲幅 As Integer = 指定範囲.Width
        Dim 範囲長 As Integer = 指定範囲.Height
        Dim 画像用range As Rectangle
        ' The ratios use VB's floating "/". Example: range 200×100, image 400×300. 100/200 = 0.5
        ' is below 300/400 = 0.75, so the height fills the range. Width = 100×400/300 → 133, and X
        ' = left + (200−133)/2 = left + 34.
        If 範囲長 / 範囲幅 < 画像長 / 画像幅 Then
            画像用range.Width = CInt(範囲長 * 画像幅 / 画像長)
            画像用range.Height = 範囲長
            画像用range.Y = CInt(範囲上 + (範囲長 - 画像用range.Height) / 2)
            画像用range.X = CInt(範囲左 + (範囲幅 - 画像用range.Width) / 2)
        Else
            画像用range.Width = 範囲幅
            画像用range.Height = CInt(範囲幅 * 画像長 / 画像幅)
            画像用range.Y = CInt(範囲上 + (範囲長 - 画像用range.Height) / 2)
            画像用range.X = CInt(範囲左 + (範囲幅 - 画像用range.Width) / 2)
        End If
        レクト_範囲_画像 = 画像用range
    End Function

    ''' <summary>
    ''' Returns the cell at 1-based 行番号 and 列番号 in a grid of 高分割 rows and 幅分割 columns, with gaps
    ''' only between cells. A zero row or column count gives an infinite division, and CInt throws
    ''' OverflowException.
    ''' </summary>
    Public Function レクト_カタログ_範囲_隙間(指定範囲 As Rectangle, 高分割 As Integer, 幅分割 As Integer, 高隙間 As Integer, 幅隙間 As Integer, 行番号 As Integer, 列番号 As Integer) As Rectangle


        Dim 範囲左 As Integer = 指定範囲.Left
        Dim 範囲上 As Integer = 指定範囲.Top
        Dim 範囲幅 As Integer = 指定範囲.Width
        Dim 範囲長 As Integer = 指定範囲.Height

        Dim 隙間総数高 As Integer = (高分割 - 1) * 高隙間
        Dim 隙間総数幅 As Integer = (幅分割 - 1) * 幅隙間

        Dim 分割長 As Integer = CInt((範囲長 - 隙間総数高) / 高分割)
        ' Example: width 500, 4 columns, gap 10. The gaps total 30 and (500−30)/4 = 117.5, which
        ' rounds to 118. Column 4 then starts at 3×128 = 384 and ends at 502, so the rounding can
        ' push the last cell slightly past the range.
        Dim 分割幅 As Integer = CInt((範囲幅 - 隙間総数幅) / 幅分割)

        Dim 範囲始点上 As Integer = 範囲上 + (行番号 - 1) * (高隙間 + 分割長)
        Dim 範囲始点左 As Integer = 範囲左 + (列番号 - 1) * (幅隙間 + 分割幅)


        Dim カタログ用 As New Rectangle(範囲始点左, 範囲始点上, 分割幅, 分割長)

        Return カタログ用


    End Function

    ''' <summary>
    ''' Builds the same grid cell as レクト_カタログ_範囲_隙間. It then returns the image's fitted and centred
    ''' rectangle inside that cell, not the cell itself.
    ''' </summary>
    Public Function レクト_カタログ_範囲(指定範囲 As Rectangle, 指定サイズ As Size, 高分割 As Integer, 幅分割 As Integer, 高隙間 As Integer, 幅隙間 As Integer, 行番号 As Integer, 列番号 As Integer) As Rectangle
        Dim 画像幅 As Integer = 指定サイズ.Width
        Dim 画像長 As Integer = 指定サイズ.Height
        Dim 範囲左 As Integer = 指定範囲.Left
        Dim 範囲上 As Integer = 指定範囲.Top
        Dim 範囲幅 As Integer = 指定範囲.Width
        Dim 範囲長 As Integer = 指定範囲.Height

        Dim 隙間総数高 As Integer = (高分割 - 1) * 高隙間
        Dim 隙間総数幅 As Integer = (幅分割 - 1) * 幅隙間

        Dim 分割長 As Integer = CInt((範囲長 - 隙間総数高) / 高分割)
        Dim 分割幅 As Integer = CInt((範囲幅 - 隙間総数幅) / 幅分割)

        Dim 範囲始点上 As Integer = 範囲上 + (行番号 - 1) * (高隙間 + 分割長)
        Dim 範囲始点左 As Integer = 範囲左 + (列番号 - 1) * (幅隙間 + 分割幅)


        Dim カタログ用 As New Rectangle(範囲始点左, 範囲始点上, 分割幅, 分割長)

        Dim 画像用サイズ As New Size(画像幅, 画像長)


        Dim 画像用 As Rectangle = レクト_範囲_画像(カタログ用, 画像用サイズ)

        Return 画像用


    End Function

    ''' <summary>
    ''' Places fixed-size images in a grid, with no range to divide: each step is the image size
    ''' plus the gap. Example: left 10, image width 100, gap 5, column 3 gives X = 10 + 2×105 = 220.
    ''' </summary>
    Public Function ポイント_カタログ_形状(範囲左 As Integer, 範囲上 As Integer, 画像高 As Integer, 画像幅 As Integer, 高隙間 As Integer, 幅隙間 As Integer, 行番号 As Integer, 列番号 As Integer) As Point
        Dim 分割長 As Integer = 画像高 + 高隙間
        Dim 分割幅 As Integer = 画像幅 + 幅隙間

        Dim 範囲始点上 As Integer = 範囲上 + (行番号 - 1) * 分割長
        Dim 範囲始点左 As Integer = 範囲左 + (列番号 - 1) * 分割幅

        Dim 返し点 As New Point With {
            .Y = 範囲始点上,
            .X = 範囲始点左
        }


        Return 返し点


    End Function


    Public Sub RoteJPG(元パス As String, Swch As String)
        ' Looks for jpegtran.exe next to the executing assembly first and falls back to
        ' /usr/bin/jpegtran.
        Dim Jpegn = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location), "jpegtran.exe")
        If Not System.IO.File.Exists(Jpegn) Then Jpegn = "/usr/bin/jpegtran"
        Dim path1 As String = 元パス
        ' jpegtran writes to this sibling temporary path, so the original stays untouched until
        ' the output exists.
        Dim path2 As String = 元パス & "仮"

        If System.IO.File.Exists(Jpegn) Then
        Else
            MsgBox("JPG回転用のアドインファイルがありません。" & vbCrLf & "再インストールしてご利用ください。")
        End If

        Dim プログレスフォーム As プログレスフォーム = Nothing
        Try

            プログレスフォーム = New プログレスフォーム
            プログレスフォーム.Text = "処理状況"
            プログレスフォーム.PB1.Maximum = 2
            プログレスフォーム.PB1.Value = 1
            プログレスフォーム.LB1.Text = "画像を回転しています。" & vbCrLf & "初回実行時には時間がかかる場合があります。" & vbCrLf & "このまましばらくお待ちください"
            プログレスフォーム.Show()
            ' Lets the progress form paint before the blocking Shell call takes over the UI
            ' thread.
            System.Windows.Forms.Application.DoEvents()
            ' Paths are quoted so spaces survive. Swch is inserted as is and must hold valid
            ' jpegtran options. With Wait True, the call blocks until the hidden process exits.
            Call Shell("""" & Jpegn & """ " & Swch & " -outfile """ & path2 & """ """ & path1 & """", AppWinStyle.Hide, True)
            プログレスフォーム.Close()
            プログレスフォーム.Dispose()
            System.Windows.Forms.Application.DoEvents()
        Catch ex As Exception
            If Not プログレスフォーム Is Nothing Then
                プログレスフォーム.Dispose()
            End If
            MsgBox("回転に失敗しました")
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            Exit Sub
        End Try

        ' The swap only happens when jpegtran produced the temporary file. Otherwise the original
        ' file is left as it was.
        If System.IO.File.Exists(path2) Then
            '読み取り専用から普通に戻す
            If (System.IO.File.GetAttributes(元パス) And System.IO.FileAttributes.ReadOnly) = System.IO.FileAttributes.ReadOnly Then
                ' Xor clears just the ReadOnly bit and keeps the other attributes. Without this,
                ' File.Delete on a read-only file in the Else branch would throw.
                System.IO.File.SetAttributes(元パス, System.IO.File.GetAttributes(元パス) Xor System.IO.FileAttributes.ReadOnly)
                '　読み取り専用属性を解除する
            End If

            Dim リネームボツ箱パス = パス取得_ボツ箱(System.IO.Path.GetDirectoryName(元パス))
            System.IO.Directory.CreateDirectory(リネームボツ箱パス)
            ' The pre-rotation copy goes into the discard folder beside the image with a "[回転前]"
            ' prefix. When such a copy already exists, the current file is deleted instead, so the
            ' earliest pre-rotation copy is kept.
            Dim リネーム先フルパス = System.IO.Path.Combine(リネームボツ箱パス, "[回転前]" & System.IO.Path.GetFileName(元パス))
            If Not System.IO.File.Exists(リネーム先フルパス) Then
                System.IO.File.Move(元パス, リネーム先フルパス)
            Else
                System.IO.File.Delete(元パス)
            End If

            ' The rotated temporary file takes the original name only after the original has been
            ' moved or deleted. Otherwise File.Move would fail on an existing target.
            System.IO.File.Move(path2, 元パス)
        End If


    End Sub

    Public Function パス取得GetAppPath() As String
        Return System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)
    End Function

    ''' <summary>
    ''' Path.GetFileName returns an empty string when the path ends in a separator.
    ''' </summary>
    Public Function 文字列_拡張子有りファイル名(ByVal 引ファイルフルパス As String) As String

        Dim strTempPath As String = ""
        strTempPath = System.IO.Path.GetFileName(引ファイルフルパス)
        Return strTempPath

    End Function

    ''' <summary>
    ''' Follows the same clear-then-delete order as DeleteDirectory, for the same reason.
    ''' </summary>
    Public Sub FSフォルダ削除_読取属性除去後一括削除(ByVal dir As String)
        Dim dirInfo As New IO.DirectoryInfo(dir)
        フォルダ以下全ての読み取り属性除去(dirInfo)
        dirInfo.Delete(True)
    End Sub

    ''' <summary>
    ''' Same recursion and Normal assignment as RemoveReadonlyAttribute, so other attributes are
    ''' dropped on read-only entries too.
    ''' </summary>
    Public Sub フォルダ以下全ての読み取り属性除去(ByVal dirInfo As IO.DirectoryInfo)

        If (dirInfo.Attributes And
                IO.FileAttributes.ReadOnly) =
                                IO.FileAttributes.ReadOnly Then
            dirInfo.Attributes = IO.FileAttributes.Normal
        End If
        For Each fi As IO.FileInfo In dirInfo.GetFiles()

            If (fi.Attributes And
                    IO.FileAttributes.ReadOnly) =
                                    IO.FileAttributes.ReadOnly Then
                fi.Attributes = IO.FileAttributes.Normal
            End If
        Next
        For Each di As IO.DirectoryInfo In dirInfo.GetDirectories()
            フォルダ以下全ての読み取り属性除去(di)
        Next
    End Sub

    ''' <summary>
    ''' Renders text centred on a white bitmap that is 画像サイズ wide and three quarters as tall, draws
    ''' a gray frame, and saves it as a JPEG. Returns True on success and False on any exception.
    ''' </summary>
    Public Function 文字列画像出力(文字列 As String, 保存先フルパス As String, 文字色 As Brush, 文字サイズ As Integer, 画像サイズ As Integer, Optional フォント As String = "ＭＳ Ｐゴシック") As Boolean

        Dim pb As New System.Windows.Forms.PictureBox
        Try
            Dim g As Graphics
            Dim font As Font
            Dim sf As StringFormat
            Dim p As System.Drawing.Pen
            With pb

                ' Example: 画像サイズ 400 gives a 400×300 bitmap. A size of 0 makes the Bitmap
                ' constructor throw, and the function returns False.
                .Image = New Bitmap(画像サイズ, CInt(画像サイズ * 3 / 4))
                g = Graphics.FromImage(.Image)

                g.Clear(Drawing.Color.White)
                'ビットマップを作成して、背景を白く塗る
            End With

            font = New Font(フォント, 文字サイズ) 'ＭＳ Ｐゴシック
            '使用するフォント

            sf = New StringFormat()
            sf.Alignment = StringAlignment.Center
            sf.LineAlignment = StringAlignment.Center
            'Stringの位置をどこにするか

            g.DrawString(文字列, font, 文字色, g.VisibleClipBounds, sf)
            '文字列を指定された位置に描画

            p = New System.Drawing.Pen(System.Drawing.Color.Gray, 10.0F)

            ' The 10-pixel pen is centred on the rectangle edge. For 400, the frame sits at (2,2)
            ' with size 396×296, and the part outside the bitmap is clipped, leaving about 7
            ' visible pixels.
            g.DrawRectangle(p, 2, 2, 画像サイズ - 4, CInt(画像サイズ * 3 / 4 - 4))
            p.Dispose()

            'フォントやGraphicsの処分
            font.Dispose()
            g.Dispose()

            '画像を保存
            With pb
                If Not .Image Is Nothing Then
                    .Image.Save(保存先フルパス, System.Drawing.Imaging.ImageFormat.Jpeg)
                End If
                ' Clearing Image to Nothing here stops Finally from disposing it a second time.
                ' Finally only cleans up when an exception skipped this step.
                If Not .Image Is Nothing Then
                    .Image.Dispose()
                    .Image = Nothing
                End If
            End With
            文字列画像出力 = True
        Catch ex As Exception
            文字列画像出力 = False
        Finally
            If Not pb.Image Is Nothing Then
                pb.Image.Dispose()
                pb.Image = Nothing
            End If
            pb.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' All three paths combine the user application folder with a file name from the resources.
    ''' </summary>
    Public Function パス取得エクセル書式ファイルフルパス() As String
        Return System.IO.Path.Combine(パス取得ユーザーアプリフォルダ(), My.Resources.エクセル書式ファイル名)
    End Function
    Public Function パス取得エクセル書式ファイルフルパス新() As String
        Return System.IO.Path.Combine(パス取得ユーザーアプリフォルダ(), My.Resources.エクセル書式ファイル名新)
    End Function
    Public Function メモ帳MSGファイルフルパス() As String
        Return System.IO.Path.Combine(パス取得ユーザーアプリフォルダ(), My.Resources.メモ帳MSGファイル名)
    End Function

    ''' <summary>
    ''' Returns the output folder path without creating it:
    ''' "PictExp電子納品-&lt;date&gt;出力\&lt;album&gt;" under a folder the user picks, or under the save
    ''' folder for today when デスクトップ指定です is True. The string "失敗" stands for cancel, an unwritable
    ''' choice or a name collision.
    ''' </summary>
    Public Function パス取得ベースフォルダ(アルバム名初期値 As String, Optional デスクトップ指定です As Boolean = False) As String
        Dim RetStr As String = "失敗"
        Dim ベースフォルダ As String
        Dim デスクトップフォルダ As String = パス取得今日の保存先フォルダ()

        ' A single Date.Now feeds both the date part and the time suffix, so they come from the
        ' same instant.
        Dim 今日の日時 As Date = Date.Now
        Dim 今日の年月 As String = 今日の日時.ToString("yyyy年MM月dd日")
        '日付は固定しておく。仕事が深夜にかかる場合に同じフォルダに保存されなくなるため。
        Dim 今この時刻 As String = 今日の日時.ToString("HH時mm分ss秒")
        Dim 固定前半フォルダ名 As String = "PictExp電子納品-" & 今日の年月 & "出力" & IO.Path.DirectorySeparatorChar & アルバム名初期値
        If Not デスクトップ指定です Then
            Dim FBD As New System.Windows.Forms.FolderBrowserDialog
            FBD.Description = "保存する場所を選択してください"
            FBD.ShowNewFolderButton = True
            ' The previous location is preselected only when it exists and is accessible.
            If IO.Directory.Exists(設定.Default.前回保存先) Then
                If Not 判定システム上アクセス不可ならtrue(設定.Default.前回保存先) Then
                    FBD.SelectedPath = 設定.Default.前回保存先
                End If
            End If

            If FBD.ShowDialog() = DialogResult.OK Then
                ' An unwritable choice returns "失敗" before 前回保存先 is updated, so the previous
                ' location is kept.
                If 判定システム上書込不可ならtrue(FBD.SelectedPath) Then
                    RetStr = "失敗"
                    Return RetStr
                End If
                設定.Default.前回保存先 = FBD.SelectedPath
                ベースフォルダ = System.IO.Path.Combine(FBD.SelectedPath, 固定前半フォルダ名)
            Else
                RetStr = "失敗"
                Return RetStr
            End If
            FBD.Dispose()
        Else
            ベースフォルダ = System.IO.Path.Combine(デスクトップフォルダ, 固定前半フォルダ名)
        End If
        ' On a collision the time is appended straight onto the album name with no separator. If
        ' that name also exists, which happens within the same second, the result is "失敗".
        If IO.Directory.Exists(ベースフォルダ) Then
            ベースフォルダ = ベースフォルダ & 今この時刻
            If IO.Directory.Exists(ベースフォルダ) Then
                RetStr = "失敗"
                Return RetStr
            End If
        End If
        RetStr = ベースフォルダ
        Return RetStr
    End Function

    ''' <summary>
    ''' Adds up the file-list counts of each element. An empty list gives 0.
    ''' </summary>
    Public Function 関数処理フォルダの写真枚数取得(処理フォルダ As List(Of 写真帳要素クラス)) As Integer
        Dim 写真総枚数 As Integer = 0
        For Each Pfol In 処理フォルダ
            写真総枚数 += Pfol.fileフルパスlist.Count
        Next
        Return 写真総枚数
    End Function

    Public Sub XL全体出力(出力用フォルダ要素リスト As List(Of 写真帳要素クラス), キングファイル As アルバム型)
        ' A running process named EXCEL stops the export whichever answer is given. The question
        ' only picks which advice is shown.
        If 判定起動中かどうか("EXCEL") Then
            MsgBox("プロセスにエクセルの起動を検知しました。" & vbCrLf & "エクセルを開いた状態でこの操作を実行できません。")
            If MsgBox("エクセルを起動中ですか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                MsgBox("エクセルを閉じてから再度、実行してください。")
                Exit Sub
            Else
                MsgBox("タスクマネージャーでエクセルの起動状態を確認してください。" & vbCrLf & vbCrLf & "※タスクマネージャーは画面下のタスクバーの右クリックから起動できます。")
                Exit Sub
            End If
        End If
        Dim 納品条件ダイアログエクセル As New 電子納品ダイアログエクセル(出力用フォルダ要素リスト, キングファイル)
        If 納品条件ダイアログエクセル.ShowDialog <> DialogResult.OK Then
            Exit Sub
        End If
        ' The folder is chosen only after the condition dialog is accepted. The "失敗" return ends
        ' the export before anything is created.
        Dim ベースフォルダ As String = パス取得ベースフォルダ(キングファイル.プロパ_アルバムタイトル, False)
        If ベースフォルダ = "失敗" Then
            Exit Sub
        End If
        System.IO.Directory.CreateDirectory(ベースフォルダ)
        Dim 出力結果 As String
        ' "成功" moves on to the next page. "キャンセルボタン" opens the folder and stops. Any other text is
        ' shown, and the user either continues with the next page or stops, which ends Excel.
        For Each Pfol In 出力用フォルダ要素リスト
            出力結果 = XL各ページ出力(ベースフォルダ, Pfol)
            If 出力結果 <> "成功" Then
                If 出力結果 = "キャンセルボタン" Then
                    Call デスクトップで開く(ベースフォルダ)
                    Exit Sub
                Else
                    MsgBox(出力結果)
                    If MsgBox("不明のエラーを検知しましたが、出力を継続しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        起動中のプロセスを強制終了("EXCEL")
                        Exit Sub
                    End If
                    Continue For
                End If
            End If
        Next

        ' The contents sheet is written only when there is more than one element.
        If 出力用フォルダ要素リスト.Count > 1 Then
            出力結果 = XL目次出力(ベースフォルダ, キングファイル, 出力用フォルダ要素リスト)
        End If

        Dim プログレスフォーム新 As New プログレスフォーム
        ' Exceptions while ending Excel are swallowed. Finally still closes the form and opens the
        ' output folder.
        Try
            プログレスフォーム新.Tx1.Text = "エクセルを終了しています。。。"
            プログレスフォーム新.Show()
            プログレスフォーム新.TopMost = True
            プログレスフォーム新.PB1.Maximum = 2
            プログレスフォーム新.PB1.Value = 1
            プログレスフォーム新.Refresh()
            起動中のプロセスを強制終了("EXCEL")
            プログレスフォーム新.PB1.Value = 2
            プログレスフォーム新.Refresh()
        Catch ex As Exception

        Finally
            プログレスフォーム新.Close()
            プログレスフォーム新.Dispose()
            Call デスクトップで開く(ベースフォルダ)
        End Try
    End Sub

End Module
