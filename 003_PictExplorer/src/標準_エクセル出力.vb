' Builds one or more Excel photo-album workbooks from a photo album's image list by driving Excel
' through late-bound COM. The formatted template file is copied to the first output name and
' opened; its first sheet is the template, and it is copied once per page. Each copy gets up to
' three or six pictures with number, title and memo text. Once enough pages have collected, the
' workbook is saved under a numbered name, every sheet except the template is deleted, and filling
' starts again. A shared progress form and the module-level cancel flag are checked after every
' slot and page.
Imports System.IO
Imports System.Runtime.InteropServices

Partial Module 標準
#Region "★エクセル出力用関数です。"
    ''' <summary>
    ''' Returns "成功" on success, "失敗1" if the workbook cannot be opened or the outer block throws,
    ''' "キャンセルボタン" on cancel, and "失敗2" if any page throws; a failed page does not stop the pages
    ''' after it. All COM objects are released in the outer Finally, which also runs on the cancel
    ''' Returns.
    ''' </summary>
    Private Function XL各ページ出力(引数ベースフォルダパス As String, 引数写真帳要素 As 写真帳要素クラス) As String
        Dim 返_結果 As String = "成功"

        ' Square brackets become full-width brackets because this title becomes part of the output
        ' file name.
        Dim 変_画帳タイトル As String = 引数写真帳要素.オリジナル名
        変_画帳タイトル = 変_画帳タイトル.Replace("[", "［").Replace("]", "］")

        Dim ベース部分定数 As String = 文字列バージョン情報()
        Dim 出力ファイルフル As String
        Dim 出力ファイルネーム As String
        Dim マクロ保存ファイルフル As String

        マクロ保存ファイルフル = パス取得エクセル書式ファイルフルパス()


        'プログレスバー
        Dim フォーム_prog As New プログレスフォーム
        フォーム_prog.LB1.Text = "【注意】" + vbCrLf +
                        "エクセルファイルを出力しています。" + vbCrLf +
                        "処理が完了するまでは他の操作をしないでください。"
        '表示
        フォーム_prog.Show()
        '最前面
        フォーム_prog.TopMost = True

        Dim 画像数 As Integer = 引数写真帳要素.fileフルパスlist.Count
        Dim ページ数 As Integer
        ' Whole pages are rounded up: with 7 images, setting 1 gives (7+2)\3 = 3 pages and
        ' settings 2 or 3 give (7+5)\6 = 2 pages.
        Select Case 設定.Default.エクセルシート設定
            Case 1
                'エクセルシート方式
                ページ数 = (画像数 + 2) \ 3
            Case 2, 3
                'エクセルシート方式
                ページ数 = (画像数 + 5) \ 6
        End Select

        ' An empty image list still produces one empty page sheet, and the progress maximum is
        ' never zero.
        If ページ数 = 0 Then ページ数 = 1
        フォーム_prog.PB1.Maximum = ページ数 + 1
        フォーム_prog.PB1.Value = 0
        フォーム_prog.Refresh()


        Dim 変_画帳タイトル_引用符の対策済み As String = 変_画帳タイトル.Trim("　"c)
        出力ファイルネーム = 引数写真帳要素.出力ID + "-" + 変_画帳タイトル_引用符の対策済み + ".xls"
        出力ファイルフル = IO.Path.Combine(引数ベースフォルダパス, 出力ファイルネーム)
        ' The template is copied to the first output name; the first SaveAs later overwrites this
        ' same path.
        My.Computer.FileSystem.CopyFile(
                    マクロ保存ファイルフル, 出力ファイルフル,
                    Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs,
                    Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)

        Dim xlApp As Object = CreateObject("Excel.application")
        Dim xlWorkBooks As Object = xlApp.Workbooks
        Dim xlWorkBook As Object = Nothing
        ' If Open fails, Excel is quit and released here, because the outer Finally that normally
        ' does this has not been entered yet.
        Try
            xlWorkBook = xlWorkBooks.Open(出力ファイルフル)
        Catch ex As Exception
            xlApp.Quit()
            フォーム_prog.Close()
            Marshal.ReleaseComObject(xlWorkBooks)
            Marshal.ReleaseComObject(xlApp)
            返_結果 = "失敗1"
            Return 返_結果
        End Try
        Dim xlWorkSheets As Object = xlWorkBook.Worksheets
        ' Sheet 1 is the template that every page sheet is copied from. It stays in the workbook
        ' throughout.
        Dim xlWorkSheet As Object = xlWorkSheets.Item(1)

        Try

            With xlWorkSheet.PageSetup
                Select Case 設定.Default.エクセルシート設定
                    Case 1
                        'エクセルシート方式
                        .PrintArea = "$A$1:$F$17"
                        .Orientation = 1
                        .PaperSize = 9
                        ' Setting 1 uses only the left slot column, so the right-hand columns H:P
                        ' are removed from the template before any copy is made.
                        Dim v = xlWorkSheet.Columns("H:P")
                        v.Delete()
                        Marshal.ReleaseComObject(v)
                    Case 2
                        'エクセルシート方式
                        .PrintArea = "$A$1:$N$17"
                        .Orientation = 2
                        .PaperSize = 9
                    Case 3
                        'エクセルシート方式
                        .PrintArea = "$A$1:$N$17"
                        .Orientation = 2
                        .PaperSize = 8
                End Select
                ' Fitting to one page wide and one tall, together with the print area, makes each
                ' sheet print as one page.
                .FitToPagesWide = 1
                .FitToPagesTall = 1
                .CenterHorizontally = True
                .CenterVertically = True
            End With

            ' Only values are cleared, so the template keeps its formatting and merged cells while
            ' old text is removed.
            Dim e = xlWorkSheet.Cells
            e.ClearContents()
            Marshal.ReleaseComObject(e)

            ' The size of the selection at A1 becomes the picture box size for every image. If A1
            ' is part of a merged area, Excel selects the whole merged block.
            Dim ee = xlWorkSheet.Range("A1")
            ee.Select()
            Dim eee = xlApp.Selection
            Dim 幅 As Integer = eee.Width
            Dim 高さ As Integer = eee.Height

            Marshal.ReleaseComObject(ee)
            Marshal.ReleaseComObject(eee)

            ' 変_行頭ページ数 counts the pages in the workbook being filled now. 変_併行複製 is the number of
            ' the next file to save.
            Dim 変_行頭ページ数 As Integer = 1
            Dim 変_併行複製 As Integer = 1

            ' Each pass copies the template, fills it and, at a batch boundary, saves and trims
            ' the workbook.
            For 変_ページ数 = 1 To ページ数

                Try
                    ' The copy goes after the current last sheet, so the pages stay in order;
                    ' Excel makes the new copy the active sheet.
                    Dim 変_シート総数 As Integer = xlWorkSheets.Count
                    Dim objBook = xlWorkSheets.Item(変_シート総数)
                    xlWorkSheet.Copy(After:=objBook)
                    Marshal.ReleaseComObject(objBook)
                Catch ex As Exception
                    xlWorkSheet.Copy(After:=xlWorkSheet)
                End Try

                Dim objSheet As Object = xlWorkBook.ActiveSheet
                Try
                    ' Sheet names are the overall page number with two digits, such as 05.
                    ' Numbering does not restart in later files.
                    objSheet.Name = Format(変_ページ数, "00")


                    '2回目の併行複製のとき、nameでなぜかエラーになるため、アクティブシートにして対処している。

                    フォーム_prog.PB1.Value += 1
                    フォーム_prog.LB1.Text = "【注意】" + vbCrLf +
                "エクセルファイルを出力しています。" + vbCrLf +
                "処理が完了するまでは他の操作をしないでください。" + vbCrLf + vbCrLf +
                出力ファイルネーム
                    フォーム_prog.Refresh()

                    '注意＞ファイル名にカッコがあるとエラーになる
                    '新しいブックを作るときは、OSの上限は255？
                    ' www.atmarkit.co.jp/bbs/phpBB/viewtopic.php?topic=61185&forum=1
                    'ファイル数上限
                    Dim 変_一ページの貼付枚数 As Integer

                    '一ページ毎ではなく改行ごとになっている
                    Select Case 設定.Default.エクセルシート設定
                        Case 1
                            変_一ページの貼付枚数 = 3
                        Case 2, 3
                            変_一ページの貼付枚数 = 6
                    End Select

                    For 左記_ページ内の写真数 = 1 To 変_一ページの貼付枚数

                        ' This is the overall 1-based image index. For example, page 2, slot 3
                        ' with six per page gives (2-1)*6+3 = 9.
                        Dim 対象_画像 As Integer = (変_ページ数 - 1) * 変_一ページの貼付枚数 + 左記_ページ内の写真数
                        ' On the last page the slots past the end of the list are left empty, but
                        ' the A1 reselect and cancel check still run for them.
                        If 対象_画像 <= 引数写真帳要素.fileフルパスlist.Count Then

                            Dim 変_貼付画像ファイル As String = 引数写真帳要素.fileフルパスlist.Item(対象_画像 - 1)

                            ' This placeholder image is inserted when the real file is missing or
                            ' Excel cannot insert it.
                            Dim ノーファイル As String = IO.Path.Combine(パス取得ユーザーアプリフォルダ(), "ノーファイル.jpg")
                            Dim ダメファイル As String = IO.Path.Combine(パス取得ユーザーアプリフォルダ(), "だめファイル.jpg")


                            ' The title and memo cells get each album's auto-added text, followed
                            ' by the title and comment read from the file's own properties.
                            Dim FileProp As New ファイルプロパティクラス(変_貼付画像ファイル)
                            FileProp.読込("")
                            Dim 画像ページ割振り文字 As String = 引数写真帳要素.自動追記タイトル文字列(変_貼付画像ファイル) + FileProp.ttl
                            Dim 画像メモ As String = 引数写真帳要素.自動追記コメント文字列(変_貼付画像ファイル) + FileProp.cmt

                            ' Any value other than 2 adds a free-edition tag at the end of the
                            ' memo.
                            Select Case モジュール宣言用_LcVer
                                Case 2
                                Case Else
                                    画像メモ += vbCrLf + vbCrLf + "<<PictExplore/無料版>>"
                            End Select

                            Dim 変_写真説明 As String = "№ " & ((変_ページ数 - 1) * 変_一ページの貼付枚数 + 左記_ページ内の写真数)

                            Dim i1, i2, i3, i4 As Object '仮入れ他

                            ' Slots 1–3 run down the left block at rows 1, 7 and 13, and slots 4–6
                            ' run down the right block. In each case i4 is the anchor cell where
                            ' the picture goes. Case Else covers slot 6.
                            Select Case 左記_ページ内の写真数
                                Case 1
                                    i1 = objSheet.Range("D1")
                                    i2 = objSheet.Range("D2")
                                    i3 = objSheet.Range("D4")
                                    i4 = objSheet.Range("A1")
                                Case 2
                                    i1 = objSheet.Range("D7")
                                    i2 = objSheet.Range("D8")
                                    i3 = objSheet.Range("D10")
                                    i4 = objSheet.Range("A7")
                                Case 3
                                    i1 = objSheet.Range("D13")
                                    i2 = objSheet.Range("D14")
                                    i3 = objSheet.Range("D16")
                                    i4 = objSheet.Range("A13")
                                Case 4
                                    i1 = objSheet.Range("K1")
                                    i2 = objSheet.Range("K2")
                                    i3 = objSheet.Range("K4")
                                    i4 = objSheet.Range("N1")
                                Case 5
                                    i1 = objSheet.Range("K7")
                                    i2 = objSheet.Range("K8")
                                    i3 = objSheet.Range("K10")
                                    i4 = objSheet.Range("N7")
                                Case Else
                                    i1 = objSheet.Range("K13")
                                    i2 = objSheet.Range("K14")
                                    i3 = objSheet.Range("K16")
                                    i4 = objSheet.Range("N13")
                            End Select
                            i1.Value = 変_写真説明
                            ' The leading apostrophe makes Excel store the text as a literal
                            ' string, so text that starts with = or a digit is not read as a
                            ' formula or number.
                            i2.Value = "'" + 画像ページ割振り文字
                            i3.Value = "'" + 画像メモ

                            ' The anchor position is read before the ranges are released and is
                            ' used later to centre the pasted picture.
                            Dim elTop As Integer = i4.Top
                            Dim elLeft As Integer = i4.Left

                            Marshal.ReleaseComObject(i1)
                            Marshal.ReleaseComObject(i2)
                            Marshal.ReleaseComObject(i3)
                            Marshal.ReleaseComObject(i4)

                            'すでにパスワードが解除されている場合と、そうでない場合の分岐

                            Dim 変_貼付画像ファイル_PASS解除時 As String = 変_貼付画像ファイル + My.Resources.Resources.図形の拡張子
                            Dim 画像フルパスのビットマップ As String = IO.Path.Combine(パス取得ユーザーアプリフォルダ(), My.Resources.Resources.XL図形埋込の仮ファイル名)

                            Dim 挿入用画像フルパス As String
                            ' When a sidecar file named the image path plus the shape extension
                            ' exists, the image is first rendered to a temporary bitmap. If that
                            ' rendering does not return "成功", the original file is inserted
                            ' instead.
                            If File.Exists(変_貼付画像ファイル_PASS解除時) = True Then
                                If HP用XL用図形保存(変_貼付画像ファイル, 画像フルパスのビットマップ) = "成功" Then
                                    挿入用画像フルパス = 画像フルパスのビットマップ
                                Else
                                    挿入用画像フルパス = 変_貼付画像ファイル
                                End If
                            Else
                                挿入用画像フルパス = 変_貼付画像ファイル
                            End If

                            Dim xlSheet As Object = xlWorkBook.ActiveSheet
                            ' Pictures.Insert leaves the new picture selected, and all the
                            ' resizing below works on xlApp.Selection.
                            If File.Exists(挿入用画像フルパス) = True Then
                                Try
                                    xlSheet.Pictures.Insert(挿入用画像フルパス).Select()
                                Catch ex As Exception
                                    xlSheet.Pictures.Insert(ノーファイル).Select()
                                End Try
                            Else
                                xlSheet.Pictures.Insert(ノーファイル).Select()
                            End If
                            Marshal.ReleaseComObject(xlSheet)

                            'すでにパスワードが解除されている場合と、そうでない場合の分岐
                            If File.Exists(変_貼付画像ファイル_PASS解除時) = True Then
                            End If

                            '2段階のサイズ処理　① 高さを指定
                            Select Case 設定.Default.エクセル画質
                                ' The quality setting decides the pre-cut size as a share of the
                                ' box. For example, a box 200 high becomes 40 with setting 7 and
                                ' 100 with setting 6.
                                Case 7
                                    Dim 変_縮小高さ As Integer = 高さ * 0.2
                                    Dim 変_縮小幅 As Integer = 幅 * 0.2
                                    xlApp.Selection.ShapeRange.Height = 変_縮小高さ
                                    xlApp.Selection.ShapeRange.width = 変_縮小幅

                                Case 6
                                    Dim 変_縮小高さ As Integer = 高さ * 0.5
                                    Dim 変_縮小幅 As Integer = 幅 * 0.5
                                    xlApp.Selection.ShapeRange.Height = 変_縮小高さ
                                    xlApp.Selection.ShapeRange.width = 変_縮小幅
                                ' Setting 5 keeps the inserted size as it is before the cut and
                                ' paste.
                                Case 5
                                    '2段階の縮小をしないサイズ処理　オリジナルの
                                Case Else
                                    ' Any other value is used directly as the multiplier. With a
                                    ' value of 2, a 200-high box becomes 400 before pasting.
                                    Dim 変_比率高さ As Integer = 高さ * 設定.Default.エクセル画質
                                    Dim 変_比率幅 As Integer = 幅 * 設定.Default.エクセル画質
                                    xlApp.Selection.ShapeRange.Height = 変_比率高さ
                                    xlApp.Selection.ShapeRange.width = 変_比率幅
                            End Select

                            ' Cutting and pasting back as a JPEG picture replaces the inserted
                            ' image with one re-encoded at the size set above.
                            xlApp.Selection.Cut()

                            Dim xlSheet1 As Object = xlApp.ActiveSheet
                            xlSheet1.PasteSpecial(Format:="図 (JPEG)", Link:=False, DisplayAsIcon:=False)
                            Marshal.ReleaseComObject(xlSheet1)
                            ' The pasted picture is set to the box height. Its width is capped at
                            ' the box width only if it comes out wider.
                            xlApp.Selection.ShapeRange.Height = 高さ
                            If xlApp.Selection.ShapeRange.Width > 幅 Then xlApp.Selection.ShapeRange.Width = 幅

                            '左右位置の調整
                            Dim 貼付画像幅 As Integer = xlApp.Selection.ShapeRange.Width
                            Dim 貼付画像高 As Integer = xlApp.Selection.ShapeRange.Height
                            ' The leftover space is split evenly. For example, a box 300 wide with
                            ' a 240-wide picture puts its left edge at elLeft + 30. Horizontal
                            ' centring happens only when the picture is narrower than the box,
                            ' while vertical centring always happens.
                            Dim 左右位置の謎 As Integer = 幅 - 貼付画像幅
                            Dim 上下位置の謎 As Integer = 高さ - 貼付画像高
                            If 左右位置の謎 > 0 Then xlApp.Selection.left = elLeft + (左右位置の謎 / 2)
                            xlApp.Selection.top = elTop + (上下位置の謎 / 2)

                        End If '写真の存在の有無で条件付　終了

                        ' A1 is selected again so the picture is no longer the selection before
                        ' the next slot.
                        Dim objRange = objSheet.Range("A1")
                        objRange.Select()
                        Marshal.ReleaseComObject(objRange)

                        '固まり問題対処
                        Application.DoEvents()

                        '処理中断の条件文
                        If モジュール宣言用_処理中断 = True Then
                            ' Returning here runs both Finally blocks, so the workbook is closed
                            ' without saving. Files saved for earlier batches, and the copied
                            ' template file, stay on disk.
                            MsgBox("キャンセルボタンが押されましたので" + vbCrLf + "出力を終了します。" + vbCrLf + "出力途中のファイルは、手動で削除してください。")
                            フォーム_prog.Close()
                            返_結果 = "キャンセルボタン"
                            Return 返_結果
                        End If

                    Next '一ページの貼付枚数のループ　終了

                    '115%文字対策　画面表示が標準値にもどせるかも
                    Dim objWindow = xlApp.ActiveWindow
                    ' The zoom is set on each new page sheet while it is the active sheet.
                    objWindow.Zoom = 45
                    Marshal.ReleaseComObject(objWindow)
                    '固まり問題対処
                    Application.DoEvents()
                    '処理中断の条件文
                    If モジュール宣言用_処理中断 = True Then
                        MsgBox("キャンセルボタンが押されましたので" + vbCrLf + "出力を終了します。" + vbCrLf + "出力途中のファイルは、手動で削除してください。")
                        フォーム_prog.Close()
                        返_結果 = "キャンセルボタン"
                        Return 返_結果
                    End If

                    Dim 終了ページ = 変_ページ数
                    Dim 開始ページ As Integer = (終了ページ - 変_行頭ページ数) + 1

                    ' The first file keeps the plain name, and later files get _No2, _No3 and so
                    ' on.
                    If 変_併行複製 = 1 Then
                        出力ファイルネーム = 引数写真帳要素.出力ID + "-" + 変_画帳タイトル_引用符の対策済み + ".xls"
                    Else
                        出力ファイルネーム = 引数写真帳要素.出力ID + "-" + 変_画帳タイトル_引用符の対策済み + "_No" & 変_併行複製 & ".xls"
                    End If
                    出力ファイルネーム = 出力ファイルネーム.Replace("[", "［").Replace("]", "］")
                    出力ファイルフル = Path.Combine(引数ベースフォルダパス, 出力ファイルネーム)

                    ' The workbook is saved when the batch has reached the configured pages per
                    ' file, or when the last page is done, whichever comes first.
                    If 設定.Default.エクセル出力頁数 = 変_行頭ページ数 Or 変_ページ数 = ページ数 Then

                        ' The template is hidden so it does not appear in the saved file, and the
                        ' first page sheet is made active so the file opens on it.
                        xlWorkSheet.Visible = False

                        Dim objSheet_2 = xlWorkSheets.Item(2)
                        objSheet_2.Select()
                        objSheet_2.Activate()
                        Marshal.ReleaseComObject(objSheet_2)

                        変_併行複製 += 1
                        'マクロ変数に保存した結果、数字を1つ足さないとダメだった
                        '　+1した数字は、ブックの保存を一度行うと、１に戻ってしまう為、
                        'ブックの保存後に+1が、消失してしまう

                        'ブックを保存して、残りを削除

                        '2つの警告ダイアログを表示しないで済ます方法
                        '警告ダイアログをオフにする
                        xlApp.DisplayAlerts = False

                        ' Alerts are off, so the overwrite prompt does not stop this save. That
                        ' matters for the first save, because the copied template already sits at
                        ' this path.
                        xlWorkBook.SaveAs(出力ファイルフル)

                        ' The template must be visible again before the other sheets are deleted,
                        ' because Excel cannot leave a workbook with no visible sheet.
                        xlWorkSheet.Visible = True

                        '注意＞Itemを使うと行け無い理由は、http://www.atmarkit.co.jp/bbs/phpBB/viewtopic.php?topic=11144&forum=7

                        For Each objSheet_1 As Object In xlWorkSheets
                            ' The sheets are deleted while walking the collection with For Each,
                            ' comparing each name against the template's. Every sheet except the
                            ' template is removed, and the workbook returns to its starting state
                            ' for the next batch.
                            If objSheet_1.Name <> xlWorkSheet.Name Then
                                objSheet_1.Delete()
                            End If
                            Marshal.ReleaseComObject(objSheet_1)
                        Next objSheet_1

                        '警告ダイアログをオン（標準状態に）する
                        xlApp.DisplayAlerts = True

                        変_行頭ページ数 = 1
                    Else
                        変_行頭ページ数 += 1
                    End If

                Catch ex As Exception
                    返_結果 = "失敗2"
                Finally
                    ' Each page's sheet reference is released even when the page failed or the
                    ' function returns on cancel.
                    Marshal.ReleaseComObject(objSheet)
                End Try

            Next 'ページのループ

            xlApp.ScreenUpdating = True

        Catch ex As Exception
            返_結果 = "失敗1"
        Finally
            ' Closing without saving discards any pages not yet saved in a batch, which only
            ' happens on a failure or a cancel.
            xlWorkBook.Close(False)
            xlApp.Quit()
            フォーム_prog.Close()

            Marshal.ReleaseComObject(xlWorksheet)
            Marshal.ReleaseComObject(xlWorksheets)
            Marshal.ReleaseComObject(xlWorkbook)
            Marshal.ReleaseComObject(xlWorkBooks)
            Marshal.ReleaseComObject(xlApp)

        End Try

        Return 返_結果

    End Function

#End Region 'エクセル用関数終了

End Module
