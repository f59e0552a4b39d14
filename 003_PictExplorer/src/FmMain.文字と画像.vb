Imports System.IO

''' <summary>
''' メイン画面　写真の文字（タイトル・コメント）、画像の編集（回転・目印・縮小・余白写真）、写真の表示と比較、表紙
''' </summary>
Partial Public Class FmMain

#Region "文字"
    ''' <summary>
    ''' 選択した写真のタイトル・コメントに、ダイアログで入力した文字を一括で書き込む
    ''' </summary>
    Public Sub コメント一括呼び出し()
        ' When data-file saving is off nothing can be written, so the command stops before the
        ' dialog.
        If 設定.Default.設定ファイルを生成しない = True Then
            保存できないメッセージ()
            Exit Sub
        End If
        Dim lst As List(Of String) = プラ_メインタイルズ.各種リスト取得(タイルズ.名orパス.Fパス, タイルズ.ファフォJPG.JPG, タイルズ.選択必要.選択中, タイルズ.赤緑未.全て)
        If lst.Count < 1 Then
            MsgBox("写真が選択されていません")
            Exit Sub
        End If

        Dim dlg As New 文字一括入力ダイアログ
        ' The count shown is that of the selected JPG tiles, e.g. 5 selected photos put a 5 in the
        ' message.
        dlg.LB説明.Text = "選択中の" & lst.Count & "枚の写真に、チェックした欄の文字を入力します"
        If dlg.ShowDialog() = DialogResult.OK Then
            'チェックしない欄はそのまま
            Dim タイトル As String = If(dlg.CHタイトル.Checked, dlg.TXタイトル.Text, Nothing)
            ' Nothing marks an unchecked field; a checked but empty box gives an empty string,
            ' which clears that field on every photo.
            Dim コメント As String = If(dlg.CHコメント.Checked, dlg.TXコメント.Text, Nothing)
            写真に文字を一括入力(lst, タイトル, コメント)
        End If
        ' The dialog is disposed whether OK or Cancel was chosen.
        dlg.Dispose()
    End Sub

    ''' <summary>
    ''' Nothing の欄は書き換えない
    ''' </summary>
    Private Sub 写真に文字を一括入力(パスズ As List(Of String), タイトル As String, コメント As String)
        ' Each photo is written and its tile refreshed in turn, in list order.
        For Each fullpath As String In パスズ
            Dim fil As New ファイルプロパティクラス(fullpath)
            If タイトル IsNot Nothing Then fil.ttl = タイトル
            If コメント IsNot Nothing Then fil.cmt = コメント
            fil.メモ保存("")
            プラ_メインタイルズ.サムネイル_指定タイルの情報更新(fullpath)
        Next
    End Sub

    ''' <summary>
    ''' コメントデータの保存方式（設定.コメント記録方式　1 ファイルのプロパティ、2 テキスト、3 EXIF）を選ぶ
    ''' </summary>
    Public Sub コマンドコメントデータの保存先変更()
        ' The default answer is the current method number, so OK without typing keeps the same
        ' method; Cancel returns an empty string.
        Dim 答え As String = InputBox("コメントデータの保存方式を番号で選んでください" & vbCrLf & vbCrLf &
                                    "1　ファイルのプロパティに埋め込み" & vbCrLf &
                                    "2　テキスト形式で保存" & vbCrLf &
                                    "3　EXIF情報に埋め込み" & vbCrLf & vbCrLf &
                                    "現在の方式：" & 設定.Default.コメント記録方式,
                                    "コメントデータの保存方式", CStr(設定.Default.コメント記録方式))
        ' An empty answer, from Cancel or a cleared box, leaves the setting untouched.
        If 答え = "" Then Exit Sub

        Dim 方式 As Integer
        ' A non-numeric answer leaves 方式 at 0, which falls to Case Else, so "a" and "4" both get
        ' the range message.
        Integer.TryParse(答え, 方式)
        Select Case 方式
            Case 1
                MsgBox("この方式はXPでしか動作しないため、今後廃止する予定です。" & vbCrLf &
                       "ご理解上ご利用ください")
            ' Text storage needs no extra step before switching.
            Case 2
            Case 3
                ' For EXIF the user may first check or change the EXIF number.
                If MsgBox("EXIFに保存する番号を確認、変更しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    Dim 番号 As New EXIF番号変更ダイアログ
                    番号.ShowDialog()
                    番号.Dispose()
                End If
            Case Else
                MsgBox("1から3の番号を入力してください")
                Exit Sub
        End Select

        設定.Default.コメント記録方式 = 方式
        ' The status bar label shows the short name of the chosen method.
        Select Case 方式
            Case 1 : 保存形式.Text = "ﾌﾟﾛﾊﾟﾃｨ方式"
            Case 2 : 保存形式.Text = "ﾃｷｽﾄ方式"
            Case 3 : 保存形式.Text = "EXIF方式"
        End Select

        '今までの保存方式のデータは読めなくなるので変換をすすめる
        If MsgBox("保存方式を変更しました" & vbCrLf &
                  "今までのコメントデータを新しい保存方式に変換しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            コマンドコメントデータの相互変換呼出()
        Else
            ' Without conversion the folder is reloaded so the tiles are read through the new
            ' method.
            PictLoad(設定.Default.dir現在)
        End If
    End Sub

    ''' <summary>
    ''' 表示中のフォルダの写真メモを別の保存方式に変換する
    ''' </summary>
    Public Sub コマンドコメントデータの相互変換呼出()
        ' Conversion works on the displayed folder, so a missing folder stops it before the dialog
        ' opens.
        If 判定_フォルダは存在します(設定.Default.dir現在) = False Then
            MsgBox("変換するフォルダを表示してから実行してください")
            Exit Sub
        End If
        Dim dlg As New 写真メモデータ形式相互変換ダイアログ(設定.Default.dir現在)
        dlg.ShowDialog()
        dlg.Dispose()
        ' Reloading shows the memos as they read after the conversion.
        PictLoad(設定.Default.dir現在)
    End Sub

    ''' <summary>
    ''' 文字欄の大きさやフォントが変わるので、閉じたら写真を並べ直す
    ''' </summary>
    Public Sub 呼出コマンドページレイアウト_メイン画面から()
        標準.呼出コマンドページレイアウト設定ダイアログ()
        PictLoad(設定.Default.dir現在)
    End Sub
#End Region

#Region "画像の編集"
    ''' <summary>
    ''' 選択した写真を回転する（jpegtran、元の写真はボツ箱に残る）。角度は右回りの "90" "180" "270"
    ''' </summary>
    Public Sub 選択Files回転(名前 As String, 角度 As String)
        ' Only selected JPG tiles are rotated; the message starts with the caller's command name.
        Dim lst As List(Of String) = プラ_メインタイルズ.各種リスト取得(タイルズ.名orパス.Fパス, タイルズ.ファフォJPG.JPG, タイルズ.選択必要.選択中, タイルズ.赤緑未.全て)
        If lst.Count < 1 Then
            MsgBox(名前 & "する写真が選択されていません")
            Exit Sub
        End If

        無効化()
        ' Tiles are matched by full path against the selected list; any angle other than "90",
        ' "180" or "270" leaves the tile unchanged.
        For Each タイル As MiniPict In プラ_メインタイルズ.FindAll(Function(t) t.JPGです And lst.Contains(t.Fパス))
            Select Case 角度
                Case "90" : タイル.右回転処理()
                Case "180" : タイル.度回転処理()
                Case "270" : タイル.左回転処理()
            End Select
        Next
        有効化()
    End Sub

    ''' <summary>
    ''' 選択した写真の目印（要否　0 なし、1 緑、2 赤）を保存して表示する
    ''' </summary>
    Public Sub 選択Files赤化緑化(名前 As String, 要否 As Integer)
        ' Marks are stored in data files, so the command is refused when those files may not be
        ' created.
        If 設定.Default.設定ファイルを生成しない = True Then
            保存できないメッセージ()
            Exit Sub
        End If
        Dim lst As List(Of String) = プラ_メインタイルズ.各種リスト取得(タイルズ.名orパス.Fパス, タイルズ.ファフォJPG.JPG, タイルズ.選択必要.選択中, タイルズ.赤緑未.全て)
        If lst.Count < 1 Then
            MsgBox(名前 & "写真が選択されていません")
            Exit Sub
        End If

        ' 要否 is stored as yohi, and the tile's mark is switched at once without reloading the
        ' folder.
        For Each fullpath As String In lst
            Dim fil As New ファイルプロパティクラス(fullpath)
            fil.yohi = 要否
            fil.メモ保存("")
            プラ_メインタイルズ.サムネイル_指定タイルの要否切り替え(fullpath, 要否)
        Next
    End Sub

    ''' <summary>
    ''' メール向けに、選択した写真の長辺を指定の大きさに縮めてデータサイズを小さくする
    ''' </summary>
    Public Sub 呼出コマンド画像リサイズ()
        Dim lst As List(Of String) = プラ_メインタイルズ.各種リスト取得(タイルズ.名orパス.Fパス, タイルズ.ファフォJPG.JPG, タイルズ.選択必要.選択中, タイルズ.赤緑未.全て)
        If lst.Count < 1 Then
            MsgBox("縮小する写真が選択されていません")
            Exit Sub
        End If

        ' The default long side offered is 800 pixels.
        Dim 答え As String = InputBox("選択中の" & lst.Count & "枚の写真を縮小します" & vbCrLf &
                                    "縮小後の長辺の大きさ（ピクセル）を入力してください" & vbCrLf & vbCrLf &
                                    "元の写真はボツ箱フォルダに残ります",
                                    "写真のデータサイズを小さくする", "800")
        If 答え = "" Then Exit Sub
        Dim 長辺 As Integer
        ' Non-numeric input and values below 1, such as "abc" or "0", are rejected.
        If Integer.TryParse(答え, 長辺) = False OrElse 長辺 < 1 Then
            MsgBox("数字を入力してください")
            Exit Sub
        End If

        無効化()
        写真を縮小(lst, 長辺)
        有効化()
        ' This message also appears when every photo was already small enough and was skipped.
        MsgBox("写真を縮小しました")
    End Sub

    ''' <summary>
    ''' 長辺が指定より大きい写真だけを縮めて上書きする。元の写真は回転（RoteJPG）と同じくボツ箱に残す
    ''' </summary>
    Friend Sub 写真を縮小(パスズ As List(Of String), 長辺 As Integer)
        ' Each image is opened only to read its size, without validating its data, and the stream
        ' is closed before the file is moved.
        For Each 元パス As String In パスズ
            Using fs As FileStream = File.OpenRead(元パス), 元画像 As Image = Image.FromStream(fs, False, False)
                ' Only photos whose longer side exceeds the limit are changed, e.g. with 800 a
                ' 4000x3000 photo is shrunk and a 640x480 one is left as is.
                If Math.Max(元画像.Width, 元画像.Height) <= 長辺 Then Continue For
            End Using

            'EXIFに入れたメモは縮めた写真に入れ直す
            Dim メモ As New ファイルプロパティクラス(元パス)
            ' The shrunk image is first saved next to the original under the same name plus "仮",
            ' e.g. "a.jpg" becomes "a.jpg仮", so the original stays whole until the swap.
            Dim 仮パス As String = 元パス & "仮"
            Using 縮小画像 As Bitmap = リサイズ_サイズ指定(元パス, 長辺)
                縮小画像.Save(仮パス, Imaging.ImageFormat.Jpeg)
            End Using

            ' The folder for discarded files is created if needed before the original is moved
            ' into it.
            Dim ボツ箱パス As String = パス取得_ボツ箱(Path.GetDirectoryName(元パス))
            Directory.CreateDirectory(ボツ箱パス)
            Dim 縮小前パス As String = Path.Combine(ボツ箱パス, "[縮小前]" & Path.GetFileName(元パス))
            ' If a "[縮小前]" copy from an earlier shrink already exists, it is kept and the current
            ' original is deleted instead, so the oldest pre-shrink version survives.
            If File.Exists(縮小前パス) Then
                File.Delete(元パス)
            Else
                File.Move(元パス, 縮小前パス)
            End If
            ' Moving the temporary file onto the freed name completes the swap.
            File.Move(仮パス, 元パス)

            ' Only methods 1 and 3 keep the memo inside the photo file, so only then is the memo
            ' read before the swap written into the new file.
            If 設定.Default.コメント記録方式 = 1 Or 設定.Default.コメント記録方式 = 3 Then
                メモ.メモ保存("")
            End If
        Next
    End Sub

    ''' <summary>
    ''' 選択した写真（選択がなければ最後の写真）の後ろに余白写真を入れる
    ''' </summary>
    Public Sub 余白写真挿入()
        ' The list of all photos serves both as the empty-folder check and as the fallback
        ' insertion point.
        Dim 写真ズ As List(Of String) = プラ_メインタイルズ.各種リスト取得(タイルズ.名orパス.Fパス, タイルズ.ファフォJPG.JPG, タイルズ.選択必要.全て, タイルズ.赤緑未.全て)
        If 写真ズ.Count < 1 Then
            MsgBox("写真のあるフォルダで実行してください")
            Exit Sub
        End If
        Dim 選択ズ As List(Of String) = プラ_メインタイルズ.各種リスト取得(タイルズ.名orパス.Fパス, タイルズ.ファフォJPG.JPG, タイルズ.選択必要.選択中, タイルズ.赤緑未.全て)
        ' With several photos selected, the last selected one in screen order is used, e.g.
        ' selecting the 2nd and 5th inserts after the 5th.
        Dim 基準パス As String = If(選択ズ.Count > 0, 選択ズ.Last, 写真ズ.Last)

        Dim 答え As String = InputBox(Path.GetFileName(基準パス) & " の後ろに余白写真を挿入します" & vbCrLf &
                                    "挿入する枚数を入力してください", "余白写真挿入", "1")
        If 答え = "" Then Exit Sub
        Dim 枚数 As Integer
        ' The count must be a whole number of at least 1.
        If Integer.TryParse(答え, 枚数) = False OrElse 枚数 < 1 Then
            MsgBox("数字を入力してください")
            Exit Sub
        End If

        Dim YO_オブジェ As New 余白処理クラス
        ' The tile whose path equals the base path is handed to the blank-photo routine, and the
        ' folder is reloaded afterwards to show the inserted files.
        YO_オブジェ.余白写真挿入処理実行(枚数, プラ_メインタイルズ.Find(Function(t) t.Fパス = 基準パス), True)
        PictLoad(設定.Default.dir現在)
    End Sub
#End Region

#Region "写真の表示と比較、表紙"
    ''' <summary>
    ''' 選択した写真を写真表示画面で開く。前後にはフォルダの全写真をたどれる
    ''' </summary>
    Public Sub 写真を見る()
        ' Only the first selected photo is opened, while the full JPG list lets the viewer step
        ' through the whole folder.
        Dim 選択ズ As List(Of String) = プラ_メインタイルズ.各種リスト取得(タイルズ.名orパス.Fパス, タイルズ.ファフォJPG.JPG, タイルズ.選択必要.選択中, タイルズ.赤緑未.全て)
        If 選択ズ.Count < 1 Then
            MsgBox("見る写真を選択してください")
            Exit Sub
        End If
        Dim 写真ズ As List(Of String) = プラ_メインタイルズ.各種リスト取得(タイルズ.名orパス.Fパス, タイルズ.ファフォJPG.JPG, タイルズ.選択必要.全て, タイルズ.赤緑未.全て)

        Dim 見る As New SForm(選択ズ(0), 写真ズ, プラ_メインタイルズ)
        見る.ShowDialog()
        見る.Dispose()
        '図形や明るさを変えていることがあるので読み直す
        PictLoad(設定.Default.dir現在)
    End Sub

    ''' <summary>
    ''' 選択した写真（2～9枚）を並べて比較する
    ''' </summary>
    Public Sub 写真を比較()
        Dim 選択ズ As List(Of String) = プラ_メインタイルズ.各種リスト取得(タイルズ.名orパス.Fパス, タイルズ.ファフォJPG.JPG, タイルズ.選択必要.選択中, タイルズ.赤緑未.全て)
        ' Between 2 and 9 selected photos are accepted, so 1 or 10 are refused, each with its own
        ' message.
        If 選択ズ.Count < 2 Then
            MsgBox("比較する写真を2枚以上選択してください")
            Exit Sub
        End If
        If 選択ズ.Count > 9 Then
            MsgBox("比較できるのは9枚までです")
            Exit Sub
        End If

        ' The first selected photo is passed separately, along with the full selection.
        Dim 比較 As New 写真比較パネル(選択ズ(0), 選択ズ, プラ_メインタイルズ)
        比較.ShowDialog()
        比較.Dispose()
        '比較画面で削除、移動した写真があるので読み直す
        PictLoad(設定.Default.dir現在)
    End Sub

    ''' <summary>
    ''' 表示中のフォルダがアルバムにあればそのアルバムの表紙を編集して保存する。
    ''' アルバムになければ空の表紙から（表紙ファイルの保存、エクセル表示ができる）
    ''' </summary>
    Public Sub 呼出コマンド表紙フォーム呼出()
        Dim アルバムパス As String = Nothing
        ' The album tree setting may be Nothing, and so may its entries, so both are checked; Find
        ' returns the first album path for which 判定親子関係 with the current folder gives 0 or 1, or
        ' Nothing.
        If IsNothing(設定.Default.新アルバムパスツリー) = False Then
            アルバムパス = 設定.Default.新アルバムパスツリー.Find(Function(a) IsNothing(a) = False AndAlso
                                                              (判定親子関係(a, 設定.Default.dir現在) = 0 Or 判定親子関係(a, 設定.Default.dir現在) = 1))
        End If

        Dim フォーム As New 表紙フォーム
        ' Without an album only a default album is shown and nothing is saved here; with one, the
        ' album is loaded and saved again only when the form returns OK.
        If アルバムパス Is Nothing Then
            フォーム.setデフォルトアルバム型()
            フォーム.ShowDialog()
        Else
            Dim アルバム As New アルバム型
            アルバム.読込(アルバムパス)
            フォーム.setアルバム型(アルバム)
            If フォーム.ShowDialog() = DialogResult.OK Then
                アルバム.保存()
            End If
        End If
        フォーム.Dispose()
    End Sub
#End Region

End Class
